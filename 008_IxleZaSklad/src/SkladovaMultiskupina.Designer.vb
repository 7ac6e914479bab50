<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SkladovaMultiskupina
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
        Me.CtlPohybMultiskupina1 = New IxleZa.Sklad.ctlPohybMultiskupina()
        Me.SuspendLayout()
        '
        'CtlPohybMultiskupina1
        '
        Me.CtlPohybMultiskupina1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPohybMultiskupina1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPohybMultiskupina1.Name = "CtlPohybMultiskupina1"
        Me.CtlPohybMultiskupina1.Size = New System.Drawing.Size(1075, 582)
        Me.CtlPohybMultiskupina1.TabIndex = 0
        '
        'SkladovaMultiskupina
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1075, 582)
        Me.Controls.Add(Me.CtlPohybMultiskupina1)
        Me.Name = "SkladovaMultiskupina"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SkladovaMiltiskupina"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlPohybMultiskupina1 As ctlPohybMultiskupina
End Class
