<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_ProduktAkcePolozkaZaBodySkupiny
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Body As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Add_ProduktAkcePolozka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents CboPodskupina As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboSkupina As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents chkUseEvenForPriceValuating As Ixleza.Controls.IStandardCheckBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton

    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.nm_Body = New Ixleza.Controls.INumericEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.Add_ProduktAkcePolozka_Fill_Panel = New System.Windows.Forms.Panel()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.CboPodskupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboSkupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkUseEvenForPriceValuating = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel6.SuspendLayout()
        CType(Me.nm_Body, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_ProduktAkcePolozka_Fill_Panel.SuspendLayout()
        CType(Me.CboPodskupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUseEvenForPriceValuating, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(465, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:43#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.Location = New System.Drawing.Point(387, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:42#>"
        Me.BtnOK.Text = "OK"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 151)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(545, 44)
        Me.Panel6.TabIndex = 0
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(545, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Body
        '
        Me.nm_Body.AcceptNegative = False
        Me.nm_Body.AutoRound = False
        Me.nm_Body.AutoSize = False
        Me.nm_Body.AutoTranslate = True
        Me.nm_Body.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Body.FormatString = "## ### ##0.00"
        Me.nm_Body.IsCurrencyEditor = False
        Me.nm_Body.Location = New System.Drawing.Point(145, 91)
        Me.nm_Body.MaskInput = "nnnnnnnn.nn"
        Me.nm_Body.Name = "nm_Body"
        Me.nm_Body.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Body.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Body.Size = New System.Drawing.Size(78, 19)
        Me.nm_Body.TabIndex = 2
        '
        'UltraLabel1
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(48, -26)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(96, 20)
        Me.UltraLabel1.TabIndex = 286
        Me.UltraLabel1.Tag = "<LS:40#>"
        Me.UltraLabel1.Text = "Akční cena :"
        '
        'Add_ProduktAkcePolozka_Fill_Panel
        '
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.chkUseEvenForPriceValuating)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.ILabel3)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.ILabel2)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.ILabel1)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.CboPodskupina)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.CboSkupina)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Controls.Add(Me.nm_Body)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_ProduktAkcePolozka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_ProduktAkcePolozka_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Add_ProduktAkcePolozka_Fill_Panel.Name = "Add_ProduktAkcePolozka_Fill_Panel"
        Me.Add_ProduktAkcePolozka_Fill_Panel.Size = New System.Drawing.Size(545, 195)
        Me.Add_ProduktAkcePolozka_Fill_Panel.TabIndex = 0
        '
        'ILabel3
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance5
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(12, 65)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(127, 20)
        Me.ILabel3.TabIndex = 294
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "Podskupina:"
        '
        'ILabel2
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance3
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(12, 41)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(127, 20)
        Me.ILabel2.TabIndex = 293
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Skupina:"
        '
        'ILabel1
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance4
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(12, 91)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(127, 20)
        Me.ILabel1.TabIndex = 292
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Koeficient / násobek:"
        '
        'CboPodskupina
        '
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.CboPodskupina.Appearance = Appearance6
        Me.CboPodskupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboPodskupina.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboPodskupina.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboPodskupina.Location = New System.Drawing.Point(145, 66)
        Me.CboPodskupina.Name = "CboPodskupina"
        Me.CboPodskupina.Size = New System.Drawing.Size(338, 19)
        Me.CboPodskupina.TabIndex = 291
        Me.CboPodskupina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboSkupina
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.CboSkupina.Appearance = Appearance7
        Me.CboSkupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboSkupina.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboSkupina.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboSkupina.Location = New System.Drawing.Point(145, 41)
        Me.CboSkupina.Name = "CboSkupina"
        Me.CboSkupina.Size = New System.Drawing.Size(338, 19)
        Me.CboSkupina.TabIndex = 290
        Me.CboSkupina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkUseEvenForPriceValuating
        '
        Me.chkUseEvenForPriceValuating.AutoTranslate = True
        Me.chkUseEvenForPriceValuating.Location = New System.Drawing.Point(229, 91)
        Me.chkUseEvenForPriceValuating.Name = "chkUseEvenForPriceValuating"
        Me.chkUseEvenForPriceValuating.Size = New System.Drawing.Size(254, 20)
        Me.chkUseEvenForPriceValuating.TabIndex = 295
        Me.chkUseEvenForPriceValuating.Text = "Použít i při vyhodnocování položky z ceny"
        '
        'Add_ProduktAkcePolozkaZaBodySkupiny
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(545, 195)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Add_ProduktAkcePolozka_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Add_ProduktAkcePolozkaZaBodySkupiny"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:37#>"
        Me.Text = "Akce na skupiny za body"
        Me.Panel6.ResumeLayout(False)
        CType(Me.nm_Body, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_ProduktAkcePolozka_Fill_Panel.ResumeLayout(False)
        Me.Add_ProduktAkcePolozka_Fill_Panel.PerformLayout()
        CType(Me.CboPodskupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUseEvenForPriceValuating, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
