<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Seznam_Vracenky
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

    Friend WithEvents Synaptic_Vracenky_Seznam1 As IxleZa.Reklamace.ctlVratky

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Synaptic_Vracenky_Seznam1 = New IxleZa.Reklamace.ctlVratky
        Me.SuspendLayout()
        '
        'Synaptic_Vracenky_Seznam1
        '
        Me.Synaptic_Vracenky_Seznam1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Vracenky_Seznam1.IDPartner = -1
        Me.Synaptic_Vracenky_Seznam1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Vracenky_Seznam1.Name = "Synaptic_Vracenky_Seznam1"
        Me.Synaptic_Vracenky_Seznam1.Size = New System.Drawing.Size(922, 600)
        Me.Synaptic_Vracenky_Seznam1.TabIndex = 0
        '
        'Seznam_Vracenky
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(922, 600)
        Me.Controls.Add(Me.Synaptic_Vracenky_Seznam1)
        Me.Name = "Seznam_Vracenky"
        Me.Tag = "<LS:222#>"
        Me.Text = "Zpětné listy"
        Me.ResumeLayout(False)

    End Sub

End Class
