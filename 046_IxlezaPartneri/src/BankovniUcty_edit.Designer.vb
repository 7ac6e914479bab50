<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BankovniUcty_edit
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance188 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance181 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton_Get As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.Label13 = New Ixleza.Controls.ILabel
        Me.TxtIban = New Ixleza.Controls.ITextEditor
        Me.Label14 = New Ixleza.Controls.ILabel
        Me.TxtSwift = New Ixleza.Controls.ITextEditor
        Me.TxtKodBanky = New Ixleza.Controls.ITextEditor
        Me.TxtUcet = New Ixleza.Controls.ITextEditor
        Me.TxtPredcisli = New Ixleza.Controls.ITextEditor
        Me.Label15 = New Ixleza.Controls.ILabel
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.Label17 = New Ixleza.Controls.ILabel
        Me.Label18 = New Ixleza.Controls.ILabel
        Me.TxtBankaAdresa = New Ixleza.Controls.ITextEditor
        Me.OptZahrUcet = New Ixleza.Controls.IStandardOption
        Me.OptTuzemUcet = New Ixleza.Controls.IStandardOption
        Me.ChkOverenyUcet = New Ixleza.Controls.IStandardCheckBox
        Me.ChkHlavni = New Ixleza.Controls.IStandardCheckBox
        Me.CboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.BtnCancel = New Ixleza.Controls.IStandardButton
        Me.BtnOk = New Ixleza.Controls.IStandardButton
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.AX_Zamek1 = New Core.AX_Zamek
        CType(Me.TxtIban, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSwift, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKodBanky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPredcisli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBankaAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label7
        '
        appearance46.TextHAlignAsString = "Right"
        Me.Label7.Appearance = appearance46
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(12, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 18)
        Me.Label7.TabIndex = 268
        Me.Label7.Tag = "<LS:62#>"
        Me.Label7.Text = "Název banky :"
        '
        'Label13
        '
        appearance68.TextHAlignAsString = "Right"
        Me.Label13.Appearance = appearance68
        Me.Label13.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(12, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 18)
        Me.Label13.TabIndex = 66
        Me.Label13.Tag = "<LS:60#>"
        Me.Label13.Text = "Měna účtu :"
        '
        'TxtIban
        '
        appearance128.BorderColor = System.Drawing.Color.Silver
        Me.TxtIban.Appearance = appearance128
        Me.TxtIban.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtIban.Location = New System.Drawing.Point(134, 165)
        Me.TxtIban.Name = "TxtIban"
        Me.TxtIban.Size = New System.Drawing.Size(250, 19)
        Me.TxtIban.TabIndex = 6
        Me.TxtIban.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label14
        '
        appearance188.TextHAlignAsString = "Right"
        Me.Label14.Appearance = appearance188
        Me.Label14.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(12, 165)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 18)
        Me.Label14.TabIndex = 263
        Me.Label14.Tag = "<LS:64#>"
        Me.Label14.Text = "IBAN :"
        '
        'TxtSwift
        '
        appearance181.BorderColor = System.Drawing.Color.Silver
        Me.TxtSwift.Appearance = appearance181
        Me.TxtSwift.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtSwift.Location = New System.Drawing.Point(134, 144)
        Me.TxtSwift.Name = "TxtSwift"
        Me.TxtSwift.Size = New System.Drawing.Size(250, 19)
        Me.TxtSwift.TabIndex = 5
        '
        'TxtKodBanky
        '
        appearance48.BorderColor = System.Drawing.Color.Silver
        Me.TxtKodBanky.Appearance = appearance48
        Me.TxtKodBanky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtKodBanky.Location = New System.Drawing.Point(334, 77)
        Me.TxtKodBanky.Name = "TxtKodBanky"
        Me.TxtKodBanky.Size = New System.Drawing.Size(50, 19)
        Me.TxtKodBanky.TabIndex = 3
        '
        'TxtUcet
        '
        appearance69.BorderColor = System.Drawing.Color.Silver
        Me.TxtUcet.Appearance = appearance69
        Me.TxtUcet.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtUcet.Location = New System.Drawing.Point(196, 77)
        Me.TxtUcet.Name = "TxtUcet"
        Me.TxtUcet.Size = New System.Drawing.Size(120, 19)
        Me.TxtUcet.TabIndex = 2
        '
        'TxtPredcisli
        '
        appearance70.BorderColor = System.Drawing.Color.Silver
        Me.TxtPredcisli.Appearance = appearance70
        Me.TxtPredcisli.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPredcisli.Location = New System.Drawing.Point(134, 77)
        Me.TxtPredcisli.Name = "TxtPredcisli"
        Me.TxtPredcisli.Size = New System.Drawing.Size(48, 19)
        Me.TxtPredcisli.TabIndex = 1
        Me.TxtPredcisli.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label15
        '
        appearance71.TextHAlignAsString = "Center"
        Me.Label15.Appearance = appearance71
        Me.Label15.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(184, 77)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(10, 18)
        Me.Label15.TabIndex = 70
        Me.Label15.Text = "-"
        '
        'Label16
        '
        appearance72.TextHAlignAsString = "Right"
        Me.Label16.Appearance = appearance72
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(12, 144)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 18)
        Me.Label16.TabIndex = 64
        Me.Label16.Tag = "<LS:63#>"
        Me.Label16.Text = "Swift No. :"
        '
        'Label17
        '
        appearance60.TextHAlignAsString = "Center"
        Me.Label17.Appearance = appearance60
        Me.Label17.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(318, 77)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(14, 18)
        Me.Label17.TabIndex = 62
        Me.Label17.Text = "/"
        '
        'Label18
        '
        appearance122.TextHAlignAsString = "Right"
        Me.Label18.Appearance = appearance122
        Me.Label18.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(12, 77)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(120, 18)
        Me.Label18.TabIndex = 55
        Me.Label18.Tag = "<LS:61#>"
        Me.Label18.Text = "Číslo účtu :"
        '
        'TxtBankaAdresa
        '
        appearance1.BorderColor = System.Drawing.Color.Silver
        Me.TxtBankaAdresa.Appearance = appearance1
        Me.TxtBankaAdresa.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        EditorButton_Get.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        EditorButton_Get.Key = "Get"
        EditorButton_Get.Text = "..."
        Me.TxtBankaAdresa.ButtonsRight.Add(EditorButton_Get)
        Me.TxtBankaAdresa.Location = New System.Drawing.Point(134, 98)
        Me.TxtBankaAdresa.Multiline = True
        Me.TxtBankaAdresa.Name = "TxtBankaAdresa"
        Me.TxtBankaAdresa.Size = New System.Drawing.Size(250, 44)
        Me.TxtBankaAdresa.TabIndex = 4
        Me.TxtBankaAdresa.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'OptZahrUcet
        '
        Me.OptZahrUcet.BackColor = System.Drawing.Color.Transparent
        Me.OptZahrUcet.ForeColor = System.Drawing.Color.Black
        Me.OptZahrUcet.Location = New System.Drawing.Point(282, 38)
        Me.OptZahrUcet.Name = "OptZahrUcet"
        Me.OptZahrUcet.Size = New System.Drawing.Size(100, 16)
        Me.OptZahrUcet.TabIndex = 1
        Me.OptZahrUcet.Tag = "<LS:59#>"
        Me.OptZahrUcet.Text = "Zahraniční účet"
        Me.OptZahrUcet.UseVisualStyleBackColor = False
        '
        'OptTuzemUcet
        '
        Me.OptTuzemUcet.BackColor = System.Drawing.Color.Transparent
        Me.OptTuzemUcet.Checked = True
        Me.OptTuzemUcet.ForeColor = System.Drawing.Color.Black
        Me.OptTuzemUcet.Location = New System.Drawing.Point(134, 38)
        Me.OptTuzemUcet.Name = "OptTuzemUcet"
        Me.OptTuzemUcet.Size = New System.Drawing.Size(110, 16)
        Me.OptTuzemUcet.TabIndex = 0
        Me.OptTuzemUcet.TabStop = True
        Me.OptTuzemUcet.Tag = "<LS:58#>"
        Me.OptTuzemUcet.Text = "Tuzemský účet"
        Me.OptTuzemUcet.UseVisualStyleBackColor = False
        '
        'ChkOverenyUcet
        '
        Me.ChkOverenyUcet.BackColor = System.Drawing.Color.Transparent
        Me.ChkOverenyUcet.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkOverenyUcet.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.ChkOverenyUcet.Location = New System.Drawing.Point(134, 231)
        Me.ChkOverenyUcet.Name = "ChkOverenyUcet"
        Me.ChkOverenyUcet.Size = New System.Drawing.Size(250, 18)
        Me.ChkOverenyUcet.TabIndex = 9
        Me.ChkOverenyUcet.Tag = "<LS:67#>"
        Me.ChkOverenyUcet.Text = "Ověřený bankovní účet"
        '
        'ChkHlavni
        '
        Me.ChkHlavni.BackColor = System.Drawing.Color.Transparent
        Me.ChkHlavni.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkHlavni.Location = New System.Drawing.Point(134, 211)
        Me.ChkHlavni.Name = "ChkHlavni"
        Me.ChkHlavni.Size = New System.Drawing.Size(250, 18)
        Me.ChkHlavni.TabIndex = 8
        Me.ChkHlavni.Tag = "<LS:66#>"
        Me.ChkHlavni.Text = "Hlavní bankovní účet"
        '
        'CboMena
        '
        Me.CboMena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        appearance59.BorderColor = System.Drawing.Color.Silver
        Me.CboMena.Appearance = appearance59
        Me.CboMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.CboMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboMena.Location = New System.Drawing.Point(134, 56)
        Me.CboMena.Name = "CboMena"
        Me.CboMena.Size = New System.Drawing.Size(250, 19)
        Me.CboMena.TabIndex = 0
        '
        'TxtPoznamka
        '
        appearance95.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka.Appearance = appearance95
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(134, 186)
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(250, 19)
        Me.TxtPoznamka.TabIndex = 7
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(338, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 11
        Me.BtnCancel.Tag = "<LS:69#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.BtnOk.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOk.Location = New System.Drawing.Point(260, 10)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(72, 25)
        Me.BtnOk.TabIndex = 10
        Me.BtnOk.Tag = "<LS:68#>"
        Me.BtnOk.Text = "Uložit"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.BtnCancel)
        Me.Panel8.Controls.Add(Me.BtnOk)
        Me.Panel8.Controls.Add(Me.UltraLabel6)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 270)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(419, 44)
        Me.Panel8.TabIndex = 367
        '
        'UltraLabel6
        '
        appearance2.BackColor = System.Drawing.Color.DeepSkyBlue
        appearance2.BackColor2 = System.Drawing.Color.SteelBlue
        appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel6.Appearance = appearance2
        Me.UltraLabel6.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel6.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(419, 1)
        Me.UltraLabel6.TabIndex = 9
        Me.UltraLabel6.TextRenderingMode = Infragistics.Win.TextRenderingMode.Default
        Me.UltraLabel6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        appearance3.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = appearance3
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 186)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(120, 19)
        Me.UltraLabel1.TabIndex = 368
        Me.UltraLabel1.Tag = "<LS:65#>"
        Me.UltraLabel1.Text = "Poznámka :"
        '
        'AX_Zamek1
        '
        Me.AX_Zamek1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AX_Zamek1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AX_Zamek1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Zamek1.LockedControls1 = Nothing
        Me.AX_Zamek1.MaximumSize = New System.Drawing.Size(0, 26)
        Me.AX_Zamek1.MinimumSize = New System.Drawing.Size(150, 26)
        Me.AX_Zamek1.Name = "AX_Zamek1"
        Me.AX_Zamek1.Padding = New System.Windows.Forms.Padding(2)
        Me.AX_Zamek1.Size = New System.Drawing.Size(419, 26)
        Me.AX_Zamek1.TabIndex = 331
        Me.AX_Zamek1.TabStop = False
        '
        'BankovniUcty_edit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(419, 314)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.TxtPoznamka)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.AX_Zamek1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TxtIban)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.CboMena)
        Me.Controls.Add(Me.TxtSwift)
        Me.Controls.Add(Me.ChkHlavni)
        Me.Controls.Add(Me.TxtKodBanky)
        Me.Controls.Add(Me.ChkOverenyUcet)
        Me.Controls.Add(Me.TxtUcet)
        Me.Controls.Add(Me.OptTuzemUcet)
        Me.Controls.Add(Me.TxtPredcisli)
        Me.Controls.Add(Me.OptZahrUcet)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TxtBankaAdresa)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BankovniUcty_edit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bankovní účet"
        CType(Me.TxtIban, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSwift, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKodBanky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPredcisli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBankaAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ChkHlavni As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkOverenyUcet As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents CboMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents Label14 As Ixleza.Controls.ILabel
    Friend WithEvents TxtUcet As Ixleza.Controls.ITextEditor
    Friend WithEvents Label15 As Ixleza.Controls.ILabel
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents Label17 As Ixleza.Controls.ILabel
    Friend WithEvents Label18 As Ixleza.Controls.ILabel
    Friend WithEvents TxtBankaAdresa As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtIban As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtSwift As Ixleza.Controls.ITextEditor
    Friend WithEvents OptZahrUcet As Ixleza.Controls.IStandardOption
    Friend WithEvents OptTuzemUcet As Ixleza.Controls.IStandardOption
    Friend WithEvents TxtKodBanky As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtPredcisli As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents BtnOk As Ixleza.Controls.IStandardButton
    Friend WithEvents AX_Zamek1 As Core.AX_Zamek
End Class
