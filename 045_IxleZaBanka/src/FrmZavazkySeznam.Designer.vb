<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmZavazkySeznam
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

    Friend WithEvents Zavazky1 As IxleZa.Banka.Zavazky
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Zavazky1 = New IxleZa.Banka.Zavazky()
        Me.SuspendLayout()
        '
        'Zavazky1
        '
        Me.Zavazky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Zavazky1.Location = New System.Drawing.Point(0, 0)
        Me.Zavazky1.Name = "Zavazky1"
        Me.Zavazky1.Size = New System.Drawing.Size(924, 561)
        Me.Zavazky1.TabIndex = 1
        '
        'FrmZavazkySeznam
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(924, 561)
        Me.Controls.Add(Me.Zavazky1)
        Me.Name = "FrmZavazkySeznam"
        Me.Tag = "<LS:300#>"
        Me.Text = "Seznam závazků k úhradě"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
