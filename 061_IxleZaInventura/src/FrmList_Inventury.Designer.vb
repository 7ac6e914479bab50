<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmList_Inventury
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

    Friend WithEvents Synaptic_Inventury1 As IxleZa.Inventura.Synaptic_Inventury

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Synaptic_Inventury1 = New IxleZa.Inventura.Synaptic_Inventury
        Me.SuspendLayout()
        '
        'Synaptic_Inventury1
        '
        Me.Synaptic_Inventury1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Inventury1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Inventury1.Name = "Synaptic_Inventury1"
        Me.Synaptic_Inventury1.Size = New System.Drawing.Size(762, 493)
        Me.Synaptic_Inventury1.TabIndex = 0
        '
        'FrmList_Inventury
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(762, 493)
        Me.Controls.Add(Me.Synaptic_Inventury1)
        Me.Name = "FrmList_Inventury"
        Me.Tag = "<LS:9#>"
        Me.Text = "Skladové inventury"
        Me.ResumeLayout(False)

    End Sub
End Class
