Imports Ixleza.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrderRequests
    Inherits IForm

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
        Me.CtlOrderRequests1 = New IxleZa.Objednavky.ctlOrderRequests()
        Me.SuspendLayout()
        '
        'CtlOrderRequests1
        '
        Me.CtlOrderRequests1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOrderRequests1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOrderRequests1.Name = "CtlOrderRequests1"
        Me.CtlOrderRequests1.ShowMaxButton = false
        Me.CtlOrderRequests1.Size = New System.Drawing.Size(847, 473)
        Me.CtlOrderRequests1.TabIndex = 0
        '
        'frmOrderRequests
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(847, 473)
        Me.Controls.Add(Me.CtlOrderRequests1)
        Me.Name = "frmOrderRequests"
        Me.Text = "frmOrderRequests"
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents CtlOrderRequests1 As IxleZa.Objednavky.ctlOrderRequests
End Class
