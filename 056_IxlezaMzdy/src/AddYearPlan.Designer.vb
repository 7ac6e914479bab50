<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddYearPlan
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
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.cboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblMena1 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.nmCastka = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.nmRok = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lblMena2 = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.nmCastkaMarze = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblMena3 = New Ixleza.Controls.ILabel
        Me.nmObratSluzby = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmRok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.nmCastkaMarze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmObratSluzby, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel4
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance1
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(29, 21)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(147, 21)
        Me.UltraLabel4.TabIndex = 21
        Me.UltraLabel4.Text = "Středisko:"
        '
        'cboStredisko
        '
        Me.cboStredisko.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStredisko.Location = New System.Drawing.Point(182, 21)
        Me.cboStredisko.Name = "cboStredisko"
        Me.cboStredisko.Size = New System.Drawing.Size(236, 21)
        Me.cboStredisko.TabIndex = 12
        Me.cboStredisko.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena1
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance2
        Me.lblMena1.AutoTranslate = True
        Me.lblMena1.Location = New System.Drawing.Point(288, 113)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.Size = New System.Drawing.Size(40, 21)
        Me.lblMena1.TabIndex = 20
        Me.lblMena1.Text = "---"
        '
        'UltraLabel3
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance3
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(29, 113)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(147, 21)
        Me.UltraLabel3.TabIndex = 19
        Me.UltraLabel3.Text = "Plán (částka):"
        '
        'UltraLabel1
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(29, 44)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(147, 21)
        Me.UltraLabel1.TabIndex = 17
        Me.UltraLabel1.Text = "Rok:"
        '
        'nmCastka
        '
        Me.nmCastka.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.nmCastka.FormatString = "# ### ##0"
        Me.nmCastka.Location = New System.Drawing.Point(182, 113)
        Me.nmCastka.MaskInput = "nnnnnnnnnn"
        Me.nmCastka.MinValue = 0.0R
        Me.nmCastka.Name = "nmCastka"
        Me.nmCastka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCastka.Size = New System.Drawing.Size(100, 21)
        Me.nmCastka.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmCastka.TabIndex = 15
        Me.nmCastka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Appearance5.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance5.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.UltraLabel7.Appearance = Appearance5
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(487, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(405, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:40#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(327, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:39#>"
        Me.BtnOK.Text = "Uložit"
        '
        'nmRok
        '
        Me.nmRok.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.nmRok.Location = New System.Drawing.Point(182, 44)
        Me.nmRok.MaskInput = "nnnn"
        Me.nmRok.MaxValue = 2500
        Me.nmRok.MinValue = 2000
        Me.nmRok.Name = "nmRok"
        Me.nmRok.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmRok.Size = New System.Drawing.Size(100, 21)
        Me.nmRok.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmRok.TabIndex = 13
        Me.nmRok.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 208)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(487, 44)
        Me.Panel6.TabIndex = 16
        '
        'lblMena2
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance6
        Me.lblMena2.AutoTranslate = True
        Me.lblMena2.Location = New System.Drawing.Point(288, 136)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.Size = New System.Drawing.Size(40, 21)
        Me.lblMena2.TabIndex = 24
        Me.lblMena2.Text = "---"
        '
        'UltraLabel6
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance7
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(29, 136)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(147, 21)
        Me.UltraLabel6.TabIndex = 23
        Me.UltraLabel6.Text = "Plán marže (částka):"
        '
        'nmCastkaMarze
        '
        Me.nmCastkaMarze.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.nmCastkaMarze.FormatString = "# ### ##0"
        Me.nmCastkaMarze.Location = New System.Drawing.Point(182, 136)
        Me.nmCastkaMarze.MaskInput = "nnnnnnnnnn"
        Me.nmCastkaMarze.MinValue = 0.0R
        Me.nmCastkaMarze.Name = "nmCastkaMarze"
        Me.nmCastkaMarze.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCastkaMarze.Size = New System.Drawing.Size(100, 21)
        Me.nmCastkaMarze.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmCastkaMarze.TabIndex = 22
        Me.nmCastkaMarze.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena3
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblMena3.Appearance = Appearance8
        Me.lblMena3.AutoTranslate = True
        Me.lblMena3.Location = New System.Drawing.Point(424, 113)
        Me.lblMena3.Name = "lblMena3"
        Me.lblMena3.Size = New System.Drawing.Size(40, 21)
        Me.lblMena3.TabIndex = 26
        Me.lblMena3.Text = "---"
        '
        'nmObratSluzby
        '
        Me.nmObratSluzby.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.nmObratSluzby.FormatString = "# ### ##0"
        Me.nmObratSluzby.Location = New System.Drawing.Point(318, 113)
        Me.nmObratSluzby.MaskInput = "nnnnnnnnnn"
        Me.nmObratSluzby.MinValue = 0.0R
        Me.nmObratSluzby.Name = "nmObratSluzby"
        Me.nmObratSluzby.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmObratSluzby.Size = New System.Drawing.Size(100, 21)
        Me.nmObratSluzby.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmObratSluzby.TabIndex = 25
        Me.nmObratSluzby.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance9
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(182, 94)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel5.TabIndex = 27
        Me.UltraLabel5.Text = "Zboží"
        '
        'UltraLabel8
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance10
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.Location = New System.Drawing.Point(318, 95)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel8.TabIndex = 28
        Me.UltraLabel8.Text = "Služby"
        '
        'AddYearPlan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(487, 252)
        Me.Controls.Add(Me.UltraLabel8)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.lblMena3)
        Me.Controls.Add(Me.nmObratSluzby)
        Me.Controls.Add(Me.lblMena2)
        Me.Controls.Add(Me.UltraLabel6)
        Me.Controls.Add(Me.nmCastkaMarze)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.cboStredisko)
        Me.Controls.Add(Me.lblMena1)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.nmCastka)
        Me.Controls.Add(Me.nmRok)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AddYearPlan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Roční plán"
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmRok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.nmCastkaMarze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmObratSluzby, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents cboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblMena1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nmCastka As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents nmRok As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lblMena2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents nmCastkaMarze As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblMena3 As Ixleza.Controls.ILabel
    Friend WithEvents nmObratSluzby As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
End Class
