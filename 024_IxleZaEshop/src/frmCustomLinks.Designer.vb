<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomLinks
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
        Me.CtlCustomLinks1 = New IxleZa.Eshop.ctlCustomLinks()
        Me.SuspendLayout()
        '
        'CtlCustomLinks1
        '
        Me.CtlCustomLinks1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlCustomLinks1.Location = New System.Drawing.Point(0, 0)
        Me.CtlCustomLinks1.Name = "CtlCustomLinks1"
        Me.CtlCustomLinks1.Size = New System.Drawing.Size(760, 441)
        Me.CtlCustomLinks1.TabIndex = 0
        '
        'frmCustomLinks
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 441)
        Me.Controls.Add(Me.CtlCustomLinks1)
        Me.Name = "frmCustomLinks"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zajímavé odkazy"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlCustomLinks1 As IxleZa.Eshop.ctlCustomLinks
End Class
