<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddMonthPlanSalesman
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
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance8 = New Infragistics.Win.Appearance()
        Appearance9 = New Infragistics.Win.Appearance()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.lblMena3 = New Ixleza.Controls.ILabel()
        Me.nmObratSluzby = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblMena2 = New Ixleza.Controls.ILabel()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.nmCastkaMarze = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.cboObchodnik = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblMena1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.nmCastka = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.nmMesic = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmRok = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Panel6 = New System.Windows.Forms.Panel()
        CType(Me.nmObratSluzby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCastkaMarze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObchodnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmRok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel5
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance21
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(182, 92)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel5.TabIndex = 49
        Me.UltraLabel5.Text = "Zboží"
        '
        'UltraLabel8
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance4
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.Location = New System.Drawing.Point(325, 92)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel8.TabIndex = 48
        Me.UltraLabel8.Text = "Služby"
        '
        'lblMena3
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblMena3.Appearance = Appearance1
        Me.lblMena3.AutoTranslate = True
        Me.lblMena3.Location = New System.Drawing.Point(431, 110)
        Me.lblMena3.Name = "lblMena3"
        Me.lblMena3.Size = New System.Drawing.Size(40, 21)
        Me.lblMena3.TabIndex = 47
        Me.lblMena3.Text = "---"
        '
        'nmObratSluzby
        '
        Me.nmObratSluzby.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.nmObratSluzby.FormatString = "# ### ##0"
        Me.nmObratSluzby.Location = New System.Drawing.Point(325, 110)
        Me.nmObratSluzby.MaskInput = "nnnnnnnn"
        Me.nmObratSluzby.MinValue = 0.0R
        Me.nmObratSluzby.Name = "nmObratSluzby"
        Me.nmObratSluzby.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmObratSluzby.Size = New System.Drawing.Size(100, 21)
        Me.nmObratSluzby.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmObratSluzby.TabIndex = 46
        Me.nmObratSluzby.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena2
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance2
        Me.lblMena2.AutoTranslate = True
        Me.lblMena2.Location = New System.Drawing.Point(288, 133)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.Size = New System.Drawing.Size(40, 21)
        Me.lblMena2.TabIndex = 45
        Me.lblMena2.Text = "---"
        '
        'UltraLabel6
        '
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance14
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(29, 133)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(147, 21)
        Me.UltraLabel6.TabIndex = 44
        Me.UltraLabel6.Text = "Plán marže (částka):"
        '
        'nmCastkaMarze
        '
        Me.nmCastkaMarze.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.nmCastkaMarze.FormatString = "# ### ##0"
        Me.nmCastkaMarze.Location = New System.Drawing.Point(182, 133)
        Me.nmCastkaMarze.MaskInput = "nnnnnnnnnn"
        Me.nmCastkaMarze.MinValue = 0.0R
        Me.nmCastkaMarze.Name = "nmCastkaMarze"
        Me.nmCastkaMarze.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCastkaMarze.Size = New System.Drawing.Size(100, 21)
        Me.nmCastkaMarze.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmCastkaMarze.TabIndex = 43
        Me.nmCastkaMarze.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance13
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(29, 11)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(147, 21)
        Me.UltraLabel4.TabIndex = 42
        Me.UltraLabel4.Text = "Obchodník:"
        '
        'cboObchodnik
        '
        Me.cboObchodnik.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.cboObchodnik.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboObchodnik.Location = New System.Drawing.Point(182, 11)
        Me.cboObchodnik.Name = "cboObchodnik"
        Me.cboObchodnik.Size = New System.Drawing.Size(243, 21)
        Me.cboObchodnik.TabIndex = 33
        Me.cboObchodnik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena1
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance5
        Me.lblMena1.AutoTranslate = True
        Me.lblMena1.Location = New System.Drawing.Point(288, 110)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.Size = New System.Drawing.Size(40, 21)
        Me.lblMena1.TabIndex = 41
        Me.lblMena1.Text = "---"
        '
        'UltraLabel3
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance10
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(29, 110)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(147, 21)
        Me.UltraLabel3.TabIndex = 40
        Me.UltraLabel3.Text = "Plán obrat (částka):"
        '
        'UltraLabel7
        '
        Appearance12.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance12.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance12
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(470, 1)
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
        Me.BtnStorno.Location = New System.Drawing.Point(388, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:40#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'UltraLabel2
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance8
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(29, 57)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(147, 21)
        Me.UltraLabel2.TabIndex = 39
        Me.UltraLabel2.Text = "Měsíc:"
        '
        'UltraLabel1
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance9
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(29, 34)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(147, 21)
        Me.UltraLabel1.TabIndex = 38
        Me.UltraLabel1.Text = "Rok:"
        '
        'nmCastka
        '
        Me.nmCastka.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.nmCastka.FormatString = "# ### ##0"
        Me.nmCastka.Location = New System.Drawing.Point(182, 110)
        Me.nmCastka.MaskInput = "nnnnnnnnnn"
        Me.nmCastka.MinValue = 0.0R
        Me.nmCastka.Name = "nmCastka"
        Me.nmCastka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCastka.Size = New System.Drawing.Size(100, 21)
        Me.nmCastka.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmCastka.TabIndex = 36
        Me.nmCastka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(310, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:39#>"
        Me.BtnOK.Text = "Uložit"
        '
        'nmMesic
        '
        Me.nmMesic.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.nmMesic.FormatString = "#00"
        Me.nmMesic.Location = New System.Drawing.Point(182, 57)
        Me.nmMesic.MaskInput = "nn"
        Me.nmMesic.MaxValue = 12
        Me.nmMesic.MinValue = 1
        Me.nmMesic.Name = "nmMesic"
        Me.nmMesic.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMesic.Size = New System.Drawing.Size(100, 21)
        Me.nmMesic.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmMesic.TabIndex = 35
        Me.nmMesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmRok
        '
        Me.nmRok.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.nmRok.Location = New System.Drawing.Point(182, 34)
        Me.nmRok.MaskInput = "nnnn"
        Me.nmRok.MaxValue = 2500
        Me.nmRok.MinValue = 2000
        Me.nmRok.Name = "nmRok"
        Me.nmRok.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmRok.Size = New System.Drawing.Size(100, 21)
        Me.nmRok.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmRok.TabIndex = 34
        Me.nmRok.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 178)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(470, 44)
        Me.Panel6.TabIndex = 37
        '
        'AddMonthPlanSalesman
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 222)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.UltraLabel8)
        Me.Controls.Add(Me.lblMena3)
        Me.Controls.Add(Me.nmObratSluzby)
        Me.Controls.Add(Me.lblMena2)
        Me.Controls.Add(Me.UltraLabel6)
        Me.Controls.Add(Me.nmCastkaMarze)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.cboObchodnik)
        Me.Controls.Add(Me.lblMena1)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.nmCastka)
        Me.Controls.Add(Me.nmMesic)
        Me.Controls.Add(Me.nmRok)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AddMonthPlanSalesman"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AddMonthPlanSalesman"
        CType(Me.nmObratSluzby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCastkaMarze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObchodnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmRok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena3 As Ixleza.Controls.ILabel
    Friend WithEvents nmObratSluzby As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblMena2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents nmCastkaMarze As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents cboObchodnik As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblMena1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nmCastka As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents nmMesic As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmRok As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
End Class
