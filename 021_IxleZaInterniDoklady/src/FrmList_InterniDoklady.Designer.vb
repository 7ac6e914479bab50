Partial Public Class FrmList_InterniDoklady

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Synaptic_Banka_OstatniDoklady1 As Ralrolix_Banka_InterniDoklady

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Synaptic_Banka_OstatniDoklady1 = New IxleZa.InterniDoklady.Ralrolix_Banka_InterniDoklady()
        Me.SuspendLayout()
        '
        'Synaptic_Banka_OstatniDoklady1
        '
        Me.Synaptic_Banka_OstatniDoklady1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Banka_OstatniDoklady1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Banka_OstatniDoklady1.Name = "Synaptic_Banka_OstatniDoklady1"
        Me.Synaptic_Banka_OstatniDoklady1.Size = New System.Drawing.Size(828, 550)
        Me.Synaptic_Banka_OstatniDoklady1.TabIndex = 0
        '
        'FrmList_InterniDoklady
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(828, 550)
        Me.Controls.Add(Me.Synaptic_Banka_OstatniDoklady1)
        Me.Name = "FrmList_InterniDoklady"
        Me.Tag = "<LS:39#>"
        Me.Text = "Interní doklady"
        Me.ResumeLayout(False)

    End Sub
End Class
