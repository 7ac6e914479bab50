<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Seznam_Doklady
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Synaptic_Vydej_Doklady1 As IxleZa.Vydej.ctlDoklady
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents Vydej_Seznam_Doklady1 As IxleZa.Vydej.ctlDoklady

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.Vydej_Seznam_Doklady1 = New IxleZa.Vydej.ctlDoklady
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InboxControlStyler1
        '
        Me.InboxControlStyler1.ApplyAppStyling = Infragistics.Win.AppStyling.Runtime.ApplyAppStyling.[Default]
        '
        'Vydej_Seznam_Doklady1
        '
        Me.Vydej_Seznam_Doklady1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Vydej_Seznam_Doklady1.IDKontakt = CType(-1, Long)
        Me.Vydej_Seznam_Doklady1.Location = New System.Drawing.Point(0, 0)
        Me.Vydej_Seznam_Doklady1.Name = "Vydej_Seznam_Doklady1"
        Me.Vydej_Seznam_Doklady1.Size = New System.Drawing.Size(906, 487)
        Me.Vydej_Seznam_Doklady1.TabIndex = 0
        '
        'Seznam_Doklady
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(906, 487)
        Me.Controls.Add(Me.Vydej_Seznam_Doklady1)
        Me.Name = "Seznam_Doklady"
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:587#>"
        Me.Text = "Vydané doklady (seznam)"
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
