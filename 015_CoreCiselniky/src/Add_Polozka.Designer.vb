<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Polozka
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
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Polozka))
        Me.pn_1 = New System.Windows.Forms.Panel()
        Me.TxtVal_1 = New Ixleza.Controls.ITextEditor()
        Me.LblPolozka_1 = New Ixleza.Controls.ILabel()
        Me.pn_2 = New System.Windows.Forms.Panel()
        Me.TxtVal_2 = New Ixleza.Controls.ITextEditor()
        Me.LblPolozka_2 = New Ixleza.Controls.ILabel()
        Me.pn_3 = New System.Windows.Forms.Panel()
        Me.TxtVal_3 = New Ixleza.Controls.ITextEditor()
        Me.LblPolozka_3 = New Ixleza.Controls.ILabel()
        Me.pn_4 = New System.Windows.Forms.Panel()
        Me.TxtVal_4 = New Ixleza.Controls.ITextEditor()
        Me.LblPolozka_4 = New Ixleza.Controls.ILabel()
        Me.pn_5 = New System.Windows.Forms.Panel()
        Me.TxtVal_5 = New Ixleza.Controls.ITextEditor()
        Me.LblPolozka_5 = New Ixleza.Controls.ILabel()
        Me.pn_6 = New System.Windows.Forms.Panel()
        Me.TxtVal_6 = New Ixleza.Controls.ITextEditor()
        Me.LblPolozka_6 = New Ixleza.Controls.ILabel()
        Me.pn_7 = New System.Windows.Forms.Panel()
        Me.TxtVal_7 = New Ixleza.Controls.ITextEditor()
        Me.LblPolozka_7 = New Ixleza.Controls.ILabel()
        Me.pn_8 = New System.Windows.Forms.Panel()
        Me.TxtVal_8 = New Ixleza.Controls.ITextEditor()
        Me.LblPolozka_8 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.pn_1.SuspendLayout()
        CType(Me.TxtVal_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pn_2.SuspendLayout()
        CType(Me.TxtVal_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pn_3.SuspendLayout()
        CType(Me.TxtVal_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pn_4.SuspendLayout()
        CType(Me.TxtVal_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pn_5.SuspendLayout()
        CType(Me.TxtVal_5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pn_6.SuspendLayout()
        CType(Me.TxtVal_6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pn_7.SuspendLayout()
        CType(Me.TxtVal_7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pn_8.SuspendLayout()
        CType(Me.TxtVal_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'pn_1
        '
        Me.pn_1.Controls.Add(Me.TxtVal_1)
        Me.pn_1.Controls.Add(Me.LblPolozka_1)
        Me.pn_1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_1.Location = New System.Drawing.Point(0, 35)
        Me.pn_1.Name = "pn_1"
        Me.pn_1.Size = New System.Drawing.Size(494, 26)
        Me.InboxControlStyler1.SetStyleSettings(Me.pn_1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pn_1.TabIndex = 2
        '
        'TxtVal_1
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.TxtVal_1.Appearance = Appearance1
        Me.TxtVal_1.AutoTranslate = True
        Me.TxtVal_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtVal_1.Location = New System.Drawing.Point(128, 4)
        Me.TxtVal_1.MaxLength = 50
        Me.TxtVal_1.Name = "TxtVal_1"
        Me.TxtVal_1.Size = New System.Drawing.Size(339, 19)
        Me.TxtVal_1.TabIndex = 1
        '
        'LblPolozka_1
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.LblPolozka_1.Appearance = Appearance2
        Me.LblPolozka_1.AutoTranslate = True
        Me.LblPolozka_1.Location = New System.Drawing.Point(6, 6)
        Me.LblPolozka_1.Name = "LblPolozka_1"
        Me.LblPolozka_1.Size = New System.Drawing.Size(120, 18)
        Me.LblPolozka_1.TabIndex = 0
        Me.LblPolozka_1.Tag = "<LS:19#>"
        Me.LblPolozka_1.Text = "test :"
        '
        'pn_2
        '
        Me.pn_2.Controls.Add(Me.TxtVal_2)
        Me.pn_2.Controls.Add(Me.LblPolozka_2)
        Me.pn_2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_2.Location = New System.Drawing.Point(0, 61)
        Me.pn_2.Name = "pn_2"
        Me.pn_2.Size = New System.Drawing.Size(494, 26)
        Me.InboxControlStyler1.SetStyleSettings(Me.pn_2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pn_2.TabIndex = 3
        '
        'TxtVal_2
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.TxtVal_2.Appearance = Appearance3
        Me.TxtVal_2.AutoTranslate = True
        Me.TxtVal_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtVal_2.Location = New System.Drawing.Point(128, 4)
        Me.TxtVal_2.MaxLength = 50
        Me.TxtVal_2.Name = "TxtVal_2"
        Me.TxtVal_2.Size = New System.Drawing.Size(339, 19)
        Me.TxtVal_2.TabIndex = 1
        '
        'LblPolozka_2
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.LblPolozka_2.Appearance = Appearance4
        Me.LblPolozka_2.AutoTranslate = True
        Me.LblPolozka_2.Location = New System.Drawing.Point(6, 6)
        Me.LblPolozka_2.Name = "LblPolozka_2"
        Me.LblPolozka_2.Size = New System.Drawing.Size(120, 18)
        Me.LblPolozka_2.TabIndex = 0
        Me.LblPolozka_2.Tag = "<LS:20#>"
        Me.LblPolozka_2.Text = "test :"
        '
        'pn_3
        '
        Me.pn_3.Controls.Add(Me.TxtVal_3)
        Me.pn_3.Controls.Add(Me.LblPolozka_3)
        Me.pn_3.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_3.Location = New System.Drawing.Point(0, 87)
        Me.pn_3.Name = "pn_3"
        Me.pn_3.Size = New System.Drawing.Size(494, 26)
        Me.InboxControlStyler1.SetStyleSettings(Me.pn_3, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pn_3.TabIndex = 4
        '
        'TxtVal_3
        '
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.TxtVal_3.Appearance = Appearance5
        Me.TxtVal_3.AutoTranslate = True
        Me.TxtVal_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtVal_3.Location = New System.Drawing.Point(128, 4)
        Me.TxtVal_3.MaxLength = 50
        Me.TxtVal_3.Name = "TxtVal_3"
        Me.TxtVal_3.Size = New System.Drawing.Size(339, 19)
        Me.TxtVal_3.TabIndex = 1
        '
        'LblPolozka_3
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.LblPolozka_3.Appearance = Appearance6
        Me.LblPolozka_3.AutoTranslate = True
        Me.LblPolozka_3.Location = New System.Drawing.Point(6, 6)
        Me.LblPolozka_3.Name = "LblPolozka_3"
        Me.LblPolozka_3.Size = New System.Drawing.Size(120, 18)
        Me.LblPolozka_3.TabIndex = 0
        Me.LblPolozka_3.Tag = "<LS:21#>"
        Me.LblPolozka_3.Text = "test :"
        '
        'pn_4
        '
        Me.pn_4.Controls.Add(Me.TxtVal_4)
        Me.pn_4.Controls.Add(Me.LblPolozka_4)
        Me.pn_4.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_4.Location = New System.Drawing.Point(0, 113)
        Me.pn_4.Name = "pn_4"
        Me.pn_4.Size = New System.Drawing.Size(494, 26)
        Me.InboxControlStyler1.SetStyleSettings(Me.pn_4, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pn_4.TabIndex = 5
        '
        'TxtVal_4
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.TxtVal_4.Appearance = Appearance7
        Me.TxtVal_4.AutoTranslate = True
        Me.TxtVal_4.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtVal_4.Location = New System.Drawing.Point(128, 4)
        Me.TxtVal_4.MaxLength = 50
        Me.TxtVal_4.Name = "TxtVal_4"
        Me.TxtVal_4.Size = New System.Drawing.Size(339, 19)
        Me.TxtVal_4.TabIndex = 1
        '
        'LblPolozka_4
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.LblPolozka_4.Appearance = Appearance8
        Me.LblPolozka_4.AutoTranslate = True
        Me.LblPolozka_4.Location = New System.Drawing.Point(6, 6)
        Me.LblPolozka_4.Name = "LblPolozka_4"
        Me.LblPolozka_4.Size = New System.Drawing.Size(120, 18)
        Me.LblPolozka_4.TabIndex = 0
        Me.LblPolozka_4.Tag = "<LS:22#>"
        Me.LblPolozka_4.Text = "test :"
        '
        'pn_5
        '
        Me.pn_5.Controls.Add(Me.TxtVal_5)
        Me.pn_5.Controls.Add(Me.LblPolozka_5)
        Me.pn_5.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_5.Location = New System.Drawing.Point(0, 139)
        Me.pn_5.Name = "pn_5"
        Me.pn_5.Size = New System.Drawing.Size(494, 26)
        Me.InboxControlStyler1.SetStyleSettings(Me.pn_5, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pn_5.TabIndex = 6
        '
        'TxtVal_5
        '
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.TxtVal_5.Appearance = Appearance9
        Me.TxtVal_5.AutoTranslate = True
        Me.TxtVal_5.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtVal_5.Location = New System.Drawing.Point(128, 4)
        Me.TxtVal_5.MaxLength = 50
        Me.TxtVal_5.Name = "TxtVal_5"
        Me.TxtVal_5.Size = New System.Drawing.Size(339, 19)
        Me.TxtVal_5.TabIndex = 1
        '
        'LblPolozka_5
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.LblPolozka_5.Appearance = Appearance10
        Me.LblPolozka_5.AutoTranslate = True
        Me.LblPolozka_5.Location = New System.Drawing.Point(6, 6)
        Me.LblPolozka_5.Name = "LblPolozka_5"
        Me.LblPolozka_5.Size = New System.Drawing.Size(120, 18)
        Me.LblPolozka_5.TabIndex = 0
        Me.LblPolozka_5.Tag = "<LS:23#>"
        Me.LblPolozka_5.Text = "test :"
        '
        'pn_6
        '
        Me.pn_6.Controls.Add(Me.TxtVal_6)
        Me.pn_6.Controls.Add(Me.LblPolozka_6)
        Me.pn_6.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_6.Location = New System.Drawing.Point(0, 165)
        Me.pn_6.Name = "pn_6"
        Me.pn_6.Size = New System.Drawing.Size(494, 26)
        Me.InboxControlStyler1.SetStyleSettings(Me.pn_6, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pn_6.TabIndex = 7
        '
        'TxtVal_6
        '
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.TxtVal_6.Appearance = Appearance11
        Me.TxtVal_6.AutoTranslate = True
        Me.TxtVal_6.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtVal_6.Location = New System.Drawing.Point(128, 4)
        Me.TxtVal_6.MaxLength = 50
        Me.TxtVal_6.Name = "TxtVal_6"
        Me.TxtVal_6.Size = New System.Drawing.Size(339, 19)
        Me.TxtVal_6.TabIndex = 1
        '
        'LblPolozka_6
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.LblPolozka_6.Appearance = Appearance12
        Me.LblPolozka_6.AutoTranslate = True
        Me.LblPolozka_6.Location = New System.Drawing.Point(6, 6)
        Me.LblPolozka_6.Name = "LblPolozka_6"
        Me.LblPolozka_6.Size = New System.Drawing.Size(120, 18)
        Me.LblPolozka_6.TabIndex = 0
        Me.LblPolozka_6.Tag = "<LS:24#>"
        Me.LblPolozka_6.Text = "test :"
        '
        'pn_7
        '
        Me.pn_7.Controls.Add(Me.TxtVal_7)
        Me.pn_7.Controls.Add(Me.LblPolozka_7)
        Me.pn_7.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_7.Location = New System.Drawing.Point(0, 191)
        Me.pn_7.Name = "pn_7"
        Me.pn_7.Size = New System.Drawing.Size(494, 26)
        Me.InboxControlStyler1.SetStyleSettings(Me.pn_7, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pn_7.TabIndex = 8
        '
        'TxtVal_7
        '
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.TxtVal_7.Appearance = Appearance13
        Me.TxtVal_7.AutoTranslate = True
        Me.TxtVal_7.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtVal_7.Location = New System.Drawing.Point(128, 4)
        Me.TxtVal_7.MaxLength = 50
        Me.TxtVal_7.Name = "TxtVal_7"
        Me.TxtVal_7.Size = New System.Drawing.Size(339, 19)
        Me.TxtVal_7.TabIndex = 1
        '
        'LblPolozka_7
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.LblPolozka_7.Appearance = Appearance14
        Me.LblPolozka_7.AutoTranslate = True
        Me.LblPolozka_7.Location = New System.Drawing.Point(6, 6)
        Me.LblPolozka_7.Name = "LblPolozka_7"
        Me.LblPolozka_7.Size = New System.Drawing.Size(120, 18)
        Me.LblPolozka_7.TabIndex = 0
        Me.LblPolozka_7.Tag = "<LS:25#>"
        Me.LblPolozka_7.Text = "test :"
        '
        'pn_8
        '
        Me.pn_8.Controls.Add(Me.TxtVal_8)
        Me.pn_8.Controls.Add(Me.LblPolozka_8)
        Me.pn_8.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_8.Location = New System.Drawing.Point(0, 217)
        Me.pn_8.Name = "pn_8"
        Me.pn_8.Size = New System.Drawing.Size(494, 26)
        Me.InboxControlStyler1.SetStyleSettings(Me.pn_8, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pn_8.TabIndex = 9
        '
        'TxtVal_8
        '
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.TxtVal_8.Appearance = Appearance15
        Me.TxtVal_8.AutoTranslate = True
        Me.TxtVal_8.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtVal_8.Location = New System.Drawing.Point(128, 4)
        Me.TxtVal_8.MaxLength = 50
        Me.TxtVal_8.Name = "TxtVal_8"
        Me.TxtVal_8.Size = New System.Drawing.Size(339, 19)
        Me.TxtVal_8.TabIndex = 1
        '
        'LblPolozka_8
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.LblPolozka_8.Appearance = Appearance16
        Me.LblPolozka_8.AutoTranslate = True
        Me.LblPolozka_8.Location = New System.Drawing.Point(6, 6)
        Me.LblPolozka_8.Name = "LblPolozka_8"
        Me.LblPolozka_8.Size = New System.Drawing.Size(120, 18)
        Me.LblPolozka_8.TabIndex = 0
        Me.LblPolozka_8.Tag = "<LS:26#>"
        Me.LblPolozka_8.Text = "test :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(411, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 73
        Me.BtnStorno.Tag = "<LS:28#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance17
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(333, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 72
        Me.BtnOK.Tag = "<LS:27#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 275)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(494, 44)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel6, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel6.TabIndex = 429
        '
        'UltraLabel7
        '
        Appearance18.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance18.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance18.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = Appearance18
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(494, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2015, 10, 19, 19, 55, 17, 352)
        Me.IFormMainBar1.DateTo = New Date(2015, 10, 19, 19, 55, 17, 352)
        Me.IFormMainBar1.DefaultSearchOptions = CType(0, Ixleza.Controls.SearchOptions)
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(494, 35)
        Me.IFormMainBar1.StartDateRange = CType(1, Ixleza.Controls.IFormMainBar.StartDateRanges)
        Me.InboxControlStyler1.SetStyleSettings(Me.IFormMainBar1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.IFormMainBar1.TabIndex = 432
        Me.IFormMainBar1.Text = "Položka číselníku"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'Add_Polozka
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(494, 319)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.pn_8)
        Me.Controls.Add(Me.pn_7)
        Me.Controls.Add(Me.pn_6)
        Me.Controls.Add(Me.pn_5)
        Me.Controls.Add(Me.pn_4)
        Me.Controls.Add(Me.pn_3)
        Me.Controls.Add(Me.pn_2)
        Me.Controls.Add(Me.pn_1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Polozka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = ""
        Me.Text = "Položka číselníku"
        Me.pn_1.ResumeLayout(False)
        Me.pn_1.PerformLayout()
        CType(Me.TxtVal_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pn_2.ResumeLayout(False)
        Me.pn_2.PerformLayout()
        CType(Me.TxtVal_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pn_3.ResumeLayout(False)
        Me.pn_3.PerformLayout()
        CType(Me.TxtVal_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pn_4.ResumeLayout(False)
        Me.pn_4.PerformLayout()
        CType(Me.TxtVal_4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pn_5.ResumeLayout(False)
        Me.pn_5.PerformLayout()
        CType(Me.TxtVal_5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pn_6.ResumeLayout(False)
        Me.pn_6.PerformLayout()
        CType(Me.TxtVal_6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pn_7.ResumeLayout(False)
        Me.pn_7.PerformLayout()
        CType(Me.TxtVal_7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pn_8.ResumeLayout(False)
        Me.pn_8.PerformLayout()
        CType(Me.TxtVal_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblPolozka_1 As Ixleza.Controls.ILabel
    Friend WithEvents pn_1 As System.Windows.Forms.Panel
    Friend WithEvents TxtVal_1 As Ixleza.Controls.ITextEditor
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents pn_2 As System.Windows.Forms.Panel
    Friend WithEvents TxtVal_2 As Ixleza.Controls.ITextEditor
    Friend WithEvents LblPolozka_2 As Ixleza.Controls.ILabel
    Friend WithEvents pn_3 As System.Windows.Forms.Panel
    Friend WithEvents TxtVal_3 As Ixleza.Controls.ITextEditor
    Friend WithEvents LblPolozka_3 As Ixleza.Controls.ILabel
    Friend WithEvents pn_4 As System.Windows.Forms.Panel
    Friend WithEvents TxtVal_4 As Ixleza.Controls.ITextEditor
    Friend WithEvents LblPolozka_4 As Ixleza.Controls.ILabel
    Friend WithEvents pn_5 As System.Windows.Forms.Panel
    Friend WithEvents TxtVal_5 As Ixleza.Controls.ITextEditor
    Friend WithEvents LblPolozka_5 As Ixleza.Controls.ILabel
    Friend WithEvents pn_6 As System.Windows.Forms.Panel
    Friend WithEvents TxtVal_6 As Ixleza.Controls.ITextEditor
    Friend WithEvents LblPolozka_6 As Ixleza.Controls.ILabel
    Friend WithEvents pn_7 As System.Windows.Forms.Panel
    Friend WithEvents TxtVal_7 As Ixleza.Controls.ITextEditor
    Friend WithEvents LblPolozka_7 As Ixleza.Controls.ILabel
    Friend WithEvents pn_8 As System.Windows.Forms.Panel
    Friend WithEvents TxtVal_8 As Ixleza.Controls.ITextEditor
    Friend WithEvents LblPolozka_8 As Ixleza.Controls.ILabel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
End Class
