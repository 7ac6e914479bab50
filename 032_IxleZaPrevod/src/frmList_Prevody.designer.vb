Partial Class frmList_Prevody
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Synaptic_Prevody1 As Synaptic_Prevody

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Synaptic_Prevody1 = New IxleZa.Prevod.Synaptic_Prevody
        Me.SuspendLayout()
        '
        'Synaptic_Prevody1
        '
        Me.Synaptic_Prevody1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Prevody1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Prevody1.Name = "Synaptic_Prevody1"
        Me.Synaptic_Prevody1.Size = New System.Drawing.Size(742, 470)
        Me.Synaptic_Prevody1.TabIndex = 0
        '
        'frmList_Prevody
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(742, 470)
        Me.Controls.Add(Me.Synaptic_Prevody1)
        Me.Name = "frmList_Prevody"
        Me.Tag = "<LS:6#>"
        Me.Text = "Převody mezi sklady/kartami"
        Me.ResumeLayout(False)

    End Sub
End Class
