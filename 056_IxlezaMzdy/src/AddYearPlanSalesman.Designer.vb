<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class AddYearPlanSalesman
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.lblMena3 = New Ixleza.Controls.ILabel()
        Me.nmObratSluzby = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblMena2 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.nmCastkaMarze = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.cboObchodnik = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblMena1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.nmCastka = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmRok = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        CType(Me.nmObratSluzby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCastkaMarze, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.cboObchodnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmRok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel5
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance5
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(182, 84)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel5.TabIndex = 42
        Me.UltraLabel5.Text = "Zboží"
        '
        'lblMena3
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblMena3.Appearance = Appearance8
        Me.lblMena3.AutoTranslate = True
        Me.lblMena3.Location = New System.Drawing.Point(424, 103)
        Me.lblMena3.Name = "lblMena3"
        Me.lblMena3.Size = New System.Drawing.Size(40, 21)
        Me.lblMena3.TabIndex = 41
        Me.lblMena3.Text = "---"
        '
        'nmObratSluzby
        '
        Me.nmObratSluzby.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.nmObratSluzby.FormatString = "# ### ##0"
        Me.nmObratSluzby.Location = New System.Drawing.Point(318, 103)
        Me.nmObratSluzby.MaskInput = "nnnnnnnnnn"
        Me.nmObratSluzby.MinValue = 0.0R
        Me.nmObratSluzby.Name = "nmObratSluzby"
        Me.nmObratSluzby.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmObratSluzby.Size = New System.Drawing.Size(100, 21)
        Me.nmObratSluzby.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmObratSluzby.TabIndex = 40
        Me.nmObratSluzby.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena2
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance11
        Me.lblMena2.AutoTranslate = True
        Me.lblMena2.Location = New System.Drawing.Point(288, 126)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.Size = New System.Drawing.Size(40, 21)
        Me.lblMena2.TabIndex = 39
        Me.lblMena2.Text = "---"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(395, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:40#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'UltraLabel6
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance6
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(29, 126)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(147, 21)
        Me.UltraLabel6.TabIndex = 38
        Me.UltraLabel6.Text = "Plán marže (částka):"
        '
        'nmCastkaMarze
        '
        Me.nmCastkaMarze.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.nmCastkaMarze.FormatString = "# ### ##0"
        Me.nmCastkaMarze.Location = New System.Drawing.Point(182, 126)
        Me.nmCastkaMarze.MaskInput = "nnnnnnnnnn"
        Me.nmCastkaMarze.MinValue = 0.0R
        Me.nmCastkaMarze.Name = "nmCastkaMarze"
        Me.nmCastkaMarze.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCastkaMarze.Size = New System.Drawing.Size(100, 21)
        Me.nmCastkaMarze.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmCastkaMarze.TabIndex = 37
        Me.nmCastkaMarze.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Appearance7.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance7.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraLabel7.Appearance = Appearance7
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(477, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance9
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(29, 11)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(147, 21)
        Me.UltraLabel4.TabIndex = 36
        Me.UltraLabel4.Text = "Obchodník:"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 168)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(477, 44)
        Me.Panel6.TabIndex = 32
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(317, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:39#>"
        Me.BtnOK.Text = "Uložit"
        '
        'UltraLabel8
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance10
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.Location = New System.Drawing.Point(318, 85)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel8.TabIndex = 43
        Me.UltraLabel8.Text = "Služby"
        '
        'cboObchodnik
        '
        Me.cboObchodnik.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboObchodnik.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboObchodnik.Location = New System.Drawing.Point(182, 11)
        Me.cboObchodnik.Name = "cboObchodnik"
        Me.cboObchodnik.Size = New System.Drawing.Size(236, 21)
        Me.cboObchodnik.TabIndex = 29
        Me.cboObchodnik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena1
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance3
        Me.lblMena1.AutoTranslate = True
        Me.lblMena1.Location = New System.Drawing.Point(288, 103)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.Size = New System.Drawing.Size(40, 21)
        Me.lblMena1.TabIndex = 35
        Me.lblMena1.Text = "---"
        '
        'UltraLabel3
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance4
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(29, 103)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(147, 21)
        Me.UltraLabel3.TabIndex = 34
        Me.UltraLabel3.Text = "Plán (částka):"
        '
        'UltraLabel1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(29, 34)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(147, 21)
        Me.UltraLabel1.TabIndex = 33
        Me.UltraLabel1.Text = "Rok:"
        '
        'nmCastka
        '
        Me.nmCastka.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.nmCastka.FormatString = "# ### ##0"
        Me.nmCastka.Location = New System.Drawing.Point(182, 103)
        Me.nmCastka.MaskInput = "nnnnnnnnnn"
        Me.nmCastka.MinValue = 0.0R
        Me.nmCastka.Name = "nmCastka"
        Me.nmCastka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCastka.Size = New System.Drawing.Size(100, 21)
        Me.nmCastka.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmCastka.TabIndex = 31
        Me.nmCastka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmRok
        '
        Me.nmRok.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.nmRok.Location = New System.Drawing.Point(182, 34)
        Me.nmRok.MaskInput = "nnnn"
        Me.nmRok.MaxValue = 2500
        Me.nmRok.MinValue = 2000
        Me.nmRok.Name = "nmRok"
        Me.nmRok.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmRok.Size = New System.Drawing.Size(100, 21)
        Me.nmRok.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmRok.TabIndex = 30
        Me.nmRok.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'AddYearPlanSalesman
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(477, 212)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.lblMena3)
        Me.Controls.Add(Me.nmObratSluzby)
        Me.Controls.Add(Me.lblMena2)
        Me.Controls.Add(Me.UltraLabel6)
        Me.Controls.Add(Me.nmCastkaMarze)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.UltraLabel8)
        Me.Controls.Add(Me.cboObchodnik)
        Me.Controls.Add(Me.lblMena1)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.nmCastka)
        Me.Controls.Add(Me.nmRok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AddYearPlanSalesman"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AddYearPlanSalesman"
        CType(Me.nmObratSluzby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCastkaMarze, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.cboObchodnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmRok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena3 As Ixleza.Controls.ILabel
    Friend WithEvents nmObratSluzby As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblMena2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents nmCastkaMarze As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents cboObchodnik As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblMena1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nmCastka As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmRok As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
