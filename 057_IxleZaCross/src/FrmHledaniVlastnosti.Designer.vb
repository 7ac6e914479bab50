<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmHledaniVlastnosti
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Synaptic_Cross_Vlastnosti_Hledani1 As IxleZa.Cross.Synaptic_Cross_Vlastnosti_Hledani

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmHledaniVlastnosti))
        Me.Synaptic_Cross_Vlastnosti_Hledani1 = New IxleZa.Cross.Synaptic_Cross_Vlastnosti_Hledani
        Me.SuspendLayout()
        '
        'Synaptic_Cross_Vlastnosti_Hledani1
        '
        Me.Synaptic_Cross_Vlastnosti_Hledani1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Cross_Vlastnosti_Hledani1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Cross_Vlastnosti_Hledani1.Name = "Synaptic_Cross_Vlastnosti_Hledani1"
        Me.Synaptic_Cross_Vlastnosti_Hledani1.Size = New System.Drawing.Size(744, 526)
        Me.Synaptic_Cross_Vlastnosti_Hledani1.TabIndex = 0
        '
        'FrmHledaniVlastnosti
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(744, 526)
        Me.Controls.Add(Me.Synaptic_Cross_Vlastnosti_Hledani1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmHledaniVlastnosti"
        Me.Text = "CROSS - Hledání podle vlastností"
        Me.ResumeLayout(False)

    End Sub

End Class
