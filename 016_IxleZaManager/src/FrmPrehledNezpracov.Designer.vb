<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrehledNezpracov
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

    Friend WithEvents Synaptic_Kosik_Prehled1 As Synaptic_Kosik_Prehled
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrehledNezpracov))
        Me.Synaptic_Kosik_Prehled1 = New Synaptic_Kosik_Prehled()
        Me.SuspendLayout()
        '
        'Synaptic_Kosik_Prehled1
        '
        Me.Synaptic_Kosik_Prehled1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Kosik_Prehled1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Kosik_Prehled1.Name = "Synaptic_Kosik_Prehled1"
        Me.Synaptic_Kosik_Prehled1.p_GridLabelBackColor = System.Drawing.Color.SteelBlue
        Me.Synaptic_Kosik_Prehled1.p_GridLabelForeColor = System.Drawing.Color.White
        Me.Synaptic_Kosik_Prehled1.p_GroupByBox = False
        Me.Synaptic_Kosik_Prehled1.Size = New System.Drawing.Size(648, 438)
        Me.Synaptic_Kosik_Prehled1.TabIndex = 0
        '
        'FrmPrehledNezpracov
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(648, 438)
        Me.Controls.Add(Me.Synaptic_Kosik_Prehled1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPrehledNezpracov"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:297#>"
        Me.Text = "Přehled nezpracovaných košíků"
        Me.ResumeLayout(False)

    End Sub

End Class
