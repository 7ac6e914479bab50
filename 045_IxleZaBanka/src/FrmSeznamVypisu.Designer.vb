<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSeznamVypisu
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Synaptic_Banka_Vypisy1 As Synaptic_Banka_Vypisy

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Synaptic_Banka_Vypisy1 = New IxleZa.Banka.Synaptic_Banka_Vypisy
        Me.SuspendLayout()
        '
        'Synaptic_Banka_Vypisy1
        '
        Me.Synaptic_Banka_Vypisy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Banka_Vypisy1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Banka_Vypisy1.Name = "Synaptic_Banka_Vypisy1"
        Me.Synaptic_Banka_Vypisy1.Size = New System.Drawing.Size(912, 532)
        Me.Synaptic_Banka_Vypisy1.TabIndex = 0
        '
        'FrmSeznamVypisu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(912, 532)
        Me.Controls.Add(Me.Synaptic_Banka_Vypisy1)
        Me.Name = "FrmSeznamVypisu"
        Me.Tag = "<LS:244#>"
        Me.Text = "Bankovní úhrady (výpisy)"
        Me.ResumeLayout(False)

    End Sub

End Class
