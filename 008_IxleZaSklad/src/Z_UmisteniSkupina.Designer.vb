<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Z_UmisteniSkupina
    Inherits Ixleza.Controls.NForm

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
        Me.txtPozice = New Ixleza.Controls.ITextEditor()
        CType(Me.txtPozice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtPozice
        '
        Me.txtPozice.AutoTranslate = True
        Me.txtPozice.Location = New System.Drawing.Point(12, 12)
        Me.txtPozice.Multiline = True
        Me.txtPozice.Name = "txtPozice"
        Me.txtPozice.Size = New System.Drawing.Size(376, 78)
        Me.txtPozice.TabIndex = 10003
        '
        'Z_UmisteniSkupina
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 147)
        Me.Controls.Add(Me.txtPozice)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Z_UmisteniSkupina"
        Me.Text = "Umístění ve skladu"
        Me.Controls.SetChildIndex(Me.txtPozice, 0)
        CType(Me.txtPozice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPozice As Ixleza.Controls.ITextEditor
End Class
