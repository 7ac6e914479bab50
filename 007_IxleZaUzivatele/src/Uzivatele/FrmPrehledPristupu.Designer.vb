Namespace Uzivatele
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrehledPristupu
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

    Friend WithEvents Synaptic_Uzivatele_Pristupy1 As Synaptic_Uzivatele_Pristupy
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrehledPristupu))
        Me.Synaptic_Uzivatele_Pristupy1 = New Synaptic_Uzivatele_Pristupy()
        Me.SuspendLayout()
        '
        'Synaptic_Uzivatele_Pristupy1
        '
        Me.Synaptic_Uzivatele_Pristupy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Uzivatele_Pristupy1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Uzivatele_Pristupy1.Name = "Synaptic_Uzivatele_Pristupy1"
        Me.Synaptic_Uzivatele_Pristupy1.Size = New System.Drawing.Size(736, 502)
        Me.Synaptic_Uzivatele_Pristupy1.TabIndex = 0
        '
        'FrmPrehledPristupu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(736, 502)
        Me.Controls.Add(Me.Synaptic_Uzivatele_Pristupy1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPrehledPristupu"
        Me.Tag = "<LS:9#>"
        Me.Text = "Přehled přístupů uživatelů"
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
