<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMeziskupiny
    Inherits Ixleza.Controls.IForm

    'Form přepisuje metodu Dispose, aby vyčistil seznam součástí.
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

    'Vyžadováno Návrhářem Windows Form
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: Následující procedura je vyžadována Návrhářem Windows Form
    'Pro provedení změn použijte prosím Návrhář Windows Form.  
    'Neprovádějte změny pomocí editoru kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.BtnOk = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.CtlMeziskupinySpojeni1 = New Core.ctlMeziskupinySpojeni()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.BtnCancel)
        Me.Panel8.Controls.Add(Me.BtnOk)
        Me.Panel8.Controls.Add(Me.UltraLabel6)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 323)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(688, 44)
        Me.Panel8.TabIndex = 369
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(607, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 11
        Me.BtnCancel.Tag = "<LS:718#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnOk.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOk.Location = New System.Drawing.Point(529, 10)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(72, 25)
        Me.BtnOk.TabIndex = 10
        Me.BtnOk.Tag = "<LS:717#>"
        Me.BtnOk.Text = "Uložit"
        '
        'UltraLabel6
        '
        Appearance3.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance3.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel6.Appearance = Appearance3
        Me.UltraLabel6.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel6.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(688, 1)
        Me.UltraLabel6.TabIndex = 9
        Me.UltraLabel6.TextRenderingMode = Infragistics.Win.TextRenderingMode.Default
        Me.UltraLabel6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CtlMeziskupinySpojeni1
        '
        Me.CtlMeziskupinySpojeni1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlMeziskupinySpojeni1.Location = New System.Drawing.Point(0, 0)
        Me.CtlMeziskupinySpojeni1.Name = "CtlMeziskupinySpojeni1"
        Me.CtlMeziskupinySpojeni1.Size = New System.Drawing.Size(688, 323)
        Me.CtlMeziskupinySpojeni1.TabIndex = 370
        '
        'frmMeziskupiny
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(688, 367)
        Me.Controls.Add(Me.CtlMeziskupinySpojeni1)
        Me.Controls.Add(Me.Panel8)
        Me.Name = "frmMeziskupiny"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Meziskupiny"
        Me.Panel8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOk As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents CtlMeziskupinySpojeni1 As Core.ctlMeziskupinySpojeni
End Class
