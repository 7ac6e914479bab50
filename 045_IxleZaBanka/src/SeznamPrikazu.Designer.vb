<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SeznamPrikazu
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

    Friend WithEvents Synaptic_Banka_Prikazy1 As IxleZa.Banka.Synaptic_Banka_Prikazy
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Synaptic_Banka_Prikazy1 = New IxleZa.Banka.Synaptic_Banka_Prikazy
        Me.SuspendLayout()
        '
        'Synaptic_Banka_Prikazy1
        '
        Me.Synaptic_Banka_Prikazy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Banka_Prikazy1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Banka_Prikazy1.Name = "Synaptic_Banka_Prikazy1"
        Me.Synaptic_Banka_Prikazy1.Size = New System.Drawing.Size(809, 421)
        Me.Synaptic_Banka_Prikazy1.TabIndex = 0
        '
        'SeznamPrikazu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(809, 421)
        Me.Controls.Add(Me.Synaptic_Banka_Prikazy1)
        Me.Name = "SeznamPrikazu"
        Me.Tag = "<LS:177#>"
        Me.Text = "Seznam příkazů k úhradě"
        Me.ResumeLayout(False)

    End Sub

End Class
