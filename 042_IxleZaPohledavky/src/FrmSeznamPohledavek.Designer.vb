Imports Core
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSeznamPohledavek
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents Synaptic_Pohledavky_Seznam1 As Synaptic_Pohledavky_Seznam

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Synaptic_Pohledavky_Seznam1 = New IxleZa.Pohledavky.Synaptic_Pohledavky_Seznam()
        Me.AxCaption1 = New Core.AXCaption()
        Me.SuspendLayout()
        '
        'Synaptic_Pohledavky_Seznam1
        '
        Me.Synaptic_Pohledavky_Seznam1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Pohledavky_Seznam1.Location = New System.Drawing.Point(0, 60)
        Me.Synaptic_Pohledavky_Seznam1.Name = "Synaptic_Pohledavky_Seznam1"
        Me.Synaptic_Pohledavky_Seznam1.Size = New System.Drawing.Size(1052, 533)
        Me.Synaptic_Pohledavky_Seznam1.TabIndex = 0
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Balíky pohledávek"
        Me.AxCaption1.Description = "Seznam balíků pohledávek a nástroje pro práci s pohledávkami."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = My.Resources.Resources.Certificate_Warning
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(1052, 60)
        Me.AxCaption1.TabIndex = 430
        '
        'FrmSeznamPohledavek
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1052, 593)
        Me.Controls.Add(Me.Synaptic_Pohledavky_Seznam1)
        Me.Controls.Add(Me.AxCaption1)
        Me.Name = "FrmSeznamPohledavek"
        Me.Tag = "<LS:89#>"
        Me.Text = "Balíky pohledávek"
        Me.ResumeLayout(False)

    End Sub

End Class
