<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBonusProfiles
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CtlBonusProfiles1 = New Ixleza.Partneri.ctlBonusProfiles()
        Me.SuspendLayout()
        '
        'CtlBonusProfiles1
        '
        Me.CtlBonusProfiles1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBonusProfiles1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBonusProfiles1.Name = "CtlBonusProfiles1"
        Me.CtlBonusProfiles1.Size = New System.Drawing.Size(543, 316)
        Me.CtlBonusProfiles1.TabIndex = 0
        '
        'frmBonusProfiles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(543, 316)
        Me.Controls.Add(Me.CtlBonusProfiles1)
        Me.Name = "frmBonusProfiles"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Profily výpočtu bonusových bodů"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlBonusProfiles1 As Ixleza.Partneri.ctlBonusProfiles
End Class
