<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGraf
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
        Me.Graf1 = New Graf
        Me.SuspendLayout()
        '
        'Graf1
        '
        Me.Graf1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Graf1.Location = New System.Drawing.Point(0, 0)
        Me.Graf1.Name = "Graf1"
        Me.Graf1.Size = New System.Drawing.Size(664, 387)
        Me.Graf1.TabIndex = 0
        '
        'frmGraf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(664, 387)
        Me.Controls.Add(Me.Graf1)
        Me.Name = "frmGraf"
        Me.Text = "frmGraf"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Graf1 As Graf
End Class
