<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Seznam_Reklamace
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

    Friend WithEvents Synaptic_Reklamace_Seznam1 As Synaptic_Reklamace_Seznam
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Synaptic_Reklamace_Seznam1 = New IxleZa.Reklamace.Synaptic_Reklamace_Seznam
        Me.SuspendLayout()
        '
        'Synaptic_Reklamace_Seznam1
        '
        Me.Synaptic_Reklamace_Seznam1.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.Synaptic_Reklamace_Seznam1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Reklamace_Seznam1.IDPartner = -1
        Me.Synaptic_Reklamace_Seznam1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Reklamace_Seznam1.Name = "Synaptic_Reklamace_Seznam1"
        Me.Synaptic_Reklamace_Seznam1.Size = New System.Drawing.Size(942, 612)
        Me.Synaptic_Reklamace_Seznam1.TabIndex = 0
        '
        'Seznam_Reklamace
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(942, 612)
        Me.Controls.Add(Me.Synaptic_Reklamace_Seznam1)
        Me.Name = "Seznam_Reklamace"
        Me.Tag = ""
        Me.Text = "Reklamace"
        Me.ResumeLayout(False)

    End Sub

End Class
