Partial Class Zaruka
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_ZarukaRoky As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_ZarukaMesice As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_ZarukaDny As Ixleza.Controls.INumericEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Zaruka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabelAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabelAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabelAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraLabelAppearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.nm_ZarukaRoky = New Ixleza.Controls.INumericEditor
        Me.nm_ZarukaMesice = New Ixleza.Controls.INumericEditor
        Me.nm_ZarukaDny = New Ixleza.Controls.INumericEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.Zaruka_Fill_Panel = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        CType(Me.nm_ZarukaRoky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_ZarukaMesice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_ZarukaDny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Zaruka_Fill_Panel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance2
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Automatic
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(139, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 3
        Me.BtnOK.Tag = "<LS:353#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Automatic
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(217, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 4
        Me.BtnStorno.Tag = "<LS:354#>"
        Me.BtnStorno.Text = "Storno"
        '
        'nm_ZarukaRoky
        '
        Me.nm_ZarukaRoky.AutoSize = False
        Me.nm_ZarukaRoky.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_ZarukaRoky.FormatString = "0"
        Me.nm_ZarukaRoky.Location = New System.Drawing.Point(201, 64)
        Me.nm_ZarukaRoky.MaskInput = "nnn"
        Me.nm_ZarukaRoky.Name = "nm_ZarukaRoky"
        Me.nm_ZarukaRoky.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_ZarukaRoky.Size = New System.Drawing.Size(66, 20)
        Me.nm_ZarukaRoky.TabIndex = 2
        '
        'nm_ZarukaMesice
        '
        Me.nm_ZarukaMesice.AutoSize = False
        Me.nm_ZarukaMesice.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_ZarukaMesice.FormatString = "0"
        Me.nm_ZarukaMesice.Location = New System.Drawing.Point(201, 42)
        Me.nm_ZarukaMesice.MaskInput = "nnn"
        Me.nm_ZarukaMesice.Name = "nm_ZarukaMesice"
        Me.nm_ZarukaMesice.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_ZarukaMesice.Size = New System.Drawing.Size(66, 18)
        Me.nm_ZarukaMesice.TabIndex = 1
        '
        'nm_ZarukaDny
        '
        Me.nm_ZarukaDny.AutoSize = False
        Me.nm_ZarukaDny.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_ZarukaDny.FormatString = "0"
        Me.nm_ZarukaDny.Location = New System.Drawing.Point(201, 20)
        Me.nm_ZarukaDny.MaskInput = "nnn"
        Me.nm_ZarukaDny.Name = "nm_ZarukaDny"
        Me.nm_ZarukaDny.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_ZarukaDny.Size = New System.Drawing.Size(66, 18)
        Me.nm_ZarukaDny.TabIndex = 0
        '
        'Label1
        '
        UltraLabelAppearance1.TextHAlignAsString = "Right"
        Me.Label1.Appearance = UltraLabelAppearance1
        Me.Label1.Location = New System.Drawing.Point(23, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 16)
        Me.Label1.TabIndex = 134
        Me.Label1.Tag = "<LS:350#>"
        Me.Label1.Text = "Záruka na položku - dny :"
        '
        'Label2
        '
        UltraLabelAppearance2.TextHAlignAsString = "Right"
        Me.Label2.Appearance = UltraLabelAppearance2
        Me.Label2.Location = New System.Drawing.Point(23, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(176, 16)
        Me.Label2.TabIndex = 135
        Me.Label2.Tag = "<LS:351#>"
        Me.Label2.Text = "Záruka na položku - měsíce :"
        '
        'Label3
        '
        UltraLabelAppearance.TextHAlignAsString = "Right"
        Me.Label3.Appearance = UltraLabelAppearance
        Me.Label3.Location = New System.Drawing.Point(23, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(176, 16)
        Me.Label3.TabIndex = 136
        Me.Label3.Tag = "<LS:352#>"
        Me.Label3.Text = "Záruka na položku - roky :"
        '
        'Zaruka_Fill_Panel
        '
        Me.Zaruka_Fill_Panel.Controls.Add(Me.Label3)
        Me.Zaruka_Fill_Panel.Controls.Add(Me.Label2)
        Me.Zaruka_Fill_Panel.Controls.Add(Me.Label1)
        Me.Zaruka_Fill_Panel.Controls.Add(Me.nm_ZarukaDny)
        Me.Zaruka_Fill_Panel.Controls.Add(Me.nm_ZarukaMesice)
        Me.Zaruka_Fill_Panel.Controls.Add(Me.nm_ZarukaRoky)
        Me.Zaruka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Zaruka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Zaruka_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Zaruka_Fill_Panel.Name = "Zaruka_Fill_Panel"
        Me.Zaruka_Fill_Panel.Size = New System.Drawing.Size(298, 149)
        Me.Zaruka_Fill_Panel.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 105)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(298, 44)
        Me.Panel6.TabIndex = 430
        '
        'UltraLabel7
        '
        UltraLabelAppearance4.BackColor = System.Drawing.Color.DeepSkyBlue
        UltraLabelAppearance4.BackColor2 = System.Drawing.Color.SteelBlue
        UltraLabelAppearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = UltraLabelAppearance4
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(298, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.Default
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Zaruka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(298, 149)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Zaruka_Fill_Panel)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Zaruka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:349#>"
        Me.Text = "Záruka na položku"
        CType(Me.nm_ZarukaRoky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_ZarukaMesice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_ZarukaDny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Zaruka_Fill_Panel.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
