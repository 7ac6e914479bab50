Partial Class FrmSeznamSmluv
    Inherits Ixleza.Controls.IForm

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Synaptic_Smlouvy1 As IxleZa.Smlouvy.Synaptic_Smlouvy
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Synaptic_Smlouvy1 = New IxleZa.Smlouvy.Synaptic_Smlouvy
        Me.SuspendLayout()
        '
        'Synaptic_Smlouvy1
        '
        Me.Synaptic_Smlouvy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Smlouvy1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Synaptic_Smlouvy1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Smlouvy1.Name = "Synaptic_Smlouvy1"
        Me.Synaptic_Smlouvy1.Size = New System.Drawing.Size(934, 558)
        Me.Synaptic_Smlouvy1.TabIndex = 0
        '
        'FrmSeznamSmluv
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(934, 558)
        Me.Controls.Add(Me.Synaptic_Smlouvy1)
        Me.Name = "FrmSeznamSmluv"
        Me.Tag = "<LS:1#>"
        Me.Text = "Evidence smluv"
        Me.ResumeLayout(False)

    End Sub
End Class
