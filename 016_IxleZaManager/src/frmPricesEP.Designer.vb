<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPricesEP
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
        Me.CtlPriceEPPreview1 = New Ixleza.Partneri.ctlPriceEPPreview
        Me.SuspendLayout()
        '
        'CtlPriceEPPreview1
        '
        Me.CtlPriceEPPreview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPriceEPPreview1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPriceEPPreview1.Name = "CtlPriceEPPreview1"
        Me.CtlPriceEPPreview1.Size = New System.Drawing.Size(843, 440)
        Me.CtlPriceEPPreview1.TabIndex = 0
        '
        'frmPricesEP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(843, 440)
        Me.Controls.Add(Me.CtlPriceEPPreview1)
        Me.KeyPreview = True
        Me.Name = "frmPricesEP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ceny konkurence"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlPriceEPPreview1 As Ixleza.Partneri.ctlPriceEPPreview
End Class
