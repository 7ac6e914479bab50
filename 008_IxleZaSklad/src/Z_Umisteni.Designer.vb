<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z_Umisteni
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
        Me.txtPozice = New Ixleza.Controls.ITextEditor()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnOk = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        CType(Me.txtPozice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtPozice
        '
        Me.txtPozice.Location = New System.Drawing.Point(12, 12)
        Me.txtPozice.Multiline = True
        Me.txtPozice.Name = "txtPozice"
        Me.txtPozice.Size = New System.Drawing.Size(456, 54)
        Me.txtPozice.TabIndex = 0
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoftFlatMetro
        Me.BtnStorno.Location = New System.Drawing.Point(398, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 246
        Me.BtnStorno.Tag = "<LS:67#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.btnOk)
        Me.Panel8.Controls.Add(Me.BtnStorno)
        Me.Panel8.Controls.Add(Me.UltraLabel6)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 98)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(480, 44)
        Me.Panel8.TabIndex = 370
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoftFlatMetro
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOk.Location = New System.Drawing.Point(320, 9)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.ShowOutline = False
        Me.btnOk.Size = New System.Drawing.Size(72, 25)
        Me.btnOk.TabIndex = 247
        Me.btnOk.Tag = "<LS:66#>"
        Me.btnOk.Text = "Uložit"
        '
        'UltraLabel6
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel6.Appearance = Appearance1
        Me.UltraLabel6.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.[Default]
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel6.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(480, 1)
        Me.UltraLabel6.TabIndex = 9
        Me.UltraLabel6.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiText
        Me.UltraLabel6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Z_Umisteni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(480, 142)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.txtPozice)
        Me.Name = "Umisteni_EditaceZjednodusene"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "<LS:65#>"
        Me.Text = "Editace skladové pozice  (Zjednodušená)"
        CType(Me.txtPozice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPozice As Ixleza.Controls.ITextEditor
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnOk As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
End Class
