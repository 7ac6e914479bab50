<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetBonus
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Profil")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.cboProfilBonusBodu = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.optPocitatProfil = New Ixleza.Controls.IStandardOption()
        Me.optPocitatZakladni = New Ixleza.Controls.IStandardOption()
        Me.optNepocitat = New Ixleza.Controls.IStandardOption()
        Me.Panel1.SuspendLayout()
        CType(Me.cboProfilBonusBodu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 121)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(590, 44)
        Me.Panel1.TabIndex = 4
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(590, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(508, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:593#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance3
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(430, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:592#>"
        Me.BtnOK.Text = "Uložit"
        '
        'cboProfilBonusBodu
        '
        Me.cboProfilBonusBodu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.cboProfilBonusBodu.Appearance = Appearance4
        Me.cboProfilBonusBodu.BackColor = System.Drawing.Color.White
        Me.cboProfilBonusBodu.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.cboProfilBonusBodu.ButtonAppearance = Appearance5
        Appearance2.TextHAlignAsString = "Center"
        EditorButton2.Appearance = Appearance2
        EditorButton2.Key = "Profil"
        EditorButton2.Text = "Profily"
        Me.cboProfilBonusBodu.ButtonsRight.Add(EditorButton2)
        Me.cboProfilBonusBodu.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboProfilBonusBodu.DisplayStyle = CType(6, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboProfilBonusBodu.DropDownButtonAlignment = Infragistics.Win.ButtonAlignment.Right
        Me.cboProfilBonusBodu.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboProfilBonusBodu.Location = New System.Drawing.Point(248, 68)
        Me.cboProfilBonusBodu.Name = "cboProfilBonusBodu"
        Me.cboProfilBonusBodu.Size = New System.Drawing.Size(304, 19)
        Me.cboProfilBonusBodu.TabIndex = 3
        '
        'optPocitatProfil
        '
        Me.optPocitatProfil.Location = New System.Drawing.Point(26, 68)
        Me.optPocitatProfil.Name = "optPocitatProfil"
        Me.optPocitatProfil.Size = New System.Drawing.Size(216, 20)
        Me.optPocitatProfil.TabIndex = 2
        Me.optPocitatProfil.TabStop = True
        Me.optPocitatProfil.Text = "Počítat bonusové body podle profilu"
        Me.optPocitatProfil.UseVisualStyleBackColor = True
        '
        'optPocitatZakladni
        '
        Me.optPocitatZakladni.Location = New System.Drawing.Point(26, 46)
        Me.optPocitatZakladni.Name = "optPocitatZakladni"
        Me.optPocitatZakladni.Size = New System.Drawing.Size(314, 20)
        Me.optPocitatZakladni.TabIndex = 1
        Me.optPocitatZakladni.TabStop = True
        Me.optPocitatZakladni.Text = "Počítat bonusové body podle nastavení systému"
        Me.optPocitatZakladni.UseVisualStyleBackColor = True
        '
        'optNepocitat
        '
        Me.optNepocitat.Location = New System.Drawing.Point(26, 24)
        Me.optNepocitat.Name = "optNepocitat"
        Me.optNepocitat.Size = New System.Drawing.Size(236, 20)
        Me.optNepocitat.TabIndex = 0
        Me.optNepocitat.TabStop = True
        Me.optNepocitat.Text = "Počítání bonusových bodů je vypnuto"
        Me.optNepocitat.UseVisualStyleBackColor = True
        '
        'frmSetBonus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(590, 165)
        Me.Controls.Add(Me.cboProfilBonusBodu)
        Me.Controls.Add(Me.optPocitatProfil)
        Me.Controls.Add(Me.optPocitatZakladni)
        Me.Controls.Add(Me.optNepocitat)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSetBonus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nastavení bonusového programu"
        Me.Panel1.ResumeLayout(False)
        CType(Me.cboProfilBonusBodu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents cboProfilBonusBodu As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents optPocitatProfil As Ixleza.Controls.IStandardOption
    Friend WithEvents optPocitatZakladni As Ixleza.Controls.IStandardOption
    Friend WithEvents optNepocitat As Ixleza.Controls.IStandardOption
End Class
