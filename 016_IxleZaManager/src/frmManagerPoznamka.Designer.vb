<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmManagerPoznamka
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
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.BtnCancel = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.txtPoznamka = New Ixleza.Controls.ITextEditor
        Me.OptExpIhned = New Ixleza.Controls.IStandardOption
        Me.OptExpKompletní = New Ixleza.Controls.IStandardOption
        Me.Panel1.SuspendLayout()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel5)
        Me.Panel1.Controls.Add(Me.BtnCancel)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 150)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(482, 40)
        Me.Panel1.TabIndex = 262
        '
        'UltraLabel5
        '
        Appearance13.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance13.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance13.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel5.Appearance = Appearance13
        Me.UltraLabel5.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(482, 1)
        Me.UltraLabel5.TabIndex = 275
        Me.UltraLabel5.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        Me.UltraLabel5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(401, 7)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Tag = "<LS:263#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(323, 7)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 4
        Me.BtnOK.Tag = "<LS:262#>"
        Me.BtnOK.Text = "OK"
        '
        'txtPoznamka
        '
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Appearance14.FontData.Name = "Tahoma"
        Appearance14.FontData.SizeInPoints = 10.0!
        Me.txtPoznamka.Appearance = Appearance14
        Me.txtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPoznamka.Location = New System.Drawing.Point(12, 12)
        Me.txtPoznamka.MaxLength = 300
        Me.txtPoznamka.Multiline = True
        Me.txtPoznamka.Name = "txtPoznamka"
        Me.txtPoznamka.Size = New System.Drawing.Size(458, 94)
        Me.txtPoznamka.TabIndex = 0
        '
        'OptExpIhned
        '
        Me.OptExpIhned.Checked = True
        Me.OptExpIhned.Location = New System.Drawing.Point(12, 112)
        Me.OptExpIhned.Name = "OptExpIhned"
        Me.OptExpIhned.Size = New System.Drawing.Size(181, 24)
        Me.OptExpIhned.TabIndex = 1
        Me.OptExpIhned.TabStop = True
        Me.OptExpIhned.Tag = "<LS:503#>"
        Me.OptExpIhned.Text = "Expedovat ihned po přijetí"
        Me.OptExpIhned.UseVisualStyleBackColor = True
        '
        'OptExpKompletní
        '
        Me.OptExpKompletní.Location = New System.Drawing.Point(199, 112)
        Me.OptExpKompletní.Name = "OptExpKompletní"
        Me.OptExpKompletní.Size = New System.Drawing.Size(163, 24)
        Me.OptExpKompletní.TabIndex = 2
        Me.OptExpKompletní.Tag = "<LS:247#>"
        Me.OptExpKompletní.Text = "Expedovat kompletní"
        Me.OptExpKompletní.UseVisualStyleBackColor = True
        '
        'frmManagerPoznamka
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(482, 190)
        Me.Controls.Add(Me.OptExpKompletní)
        Me.Controls.Add(Me.OptExpIhned)
        Me.Controls.Add(Me.txtPoznamka)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmManagerPoznamka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:261#>"
        Me.Text = "Poznámka k expedičnímu příkazu/objednávce/výdejce"
        Me.Panel1.ResumeLayout(False)
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents txtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents OptExpIhned As Ixleza.Controls.IStandardOption
    Friend WithEvents OptExpKompletní As Ixleza.Controls.IStandardOption
End Class
