<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSerialNumAdd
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
        Me.AX_SerialNum1 = New IxleZa.Prijem.ctlSerialNum()
        Me.SuspendLayout()
        '
        'AX_SerialNum1
        '
        Me.AX_SerialNum1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_SerialNum1.isReadOnly = False
        Me.AX_SerialNum1.Location = New System.Drawing.Point(0, 0)
        Me.AX_SerialNum1.Name = "AX_SerialNum1"
        Me.AX_SerialNum1.Size = New System.Drawing.Size(470, 441)
        Me.AX_SerialNum1.TabIndex = 530
        '
        'frmSerialNumAdd
        '
        Me.AcceptButtonVisible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButtonText = "Zavřít"
        Me.ClientSize = New System.Drawing.Size(470, 485)
        Me.Controls.Add(Me.AX_SerialNum1)
        Me.Name = "frmSerialNumAdd"
        Me.Text = "Zadání sériových čísel"
        Me.Controls.SetChildIndex(Me.AX_SerialNum1, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AX_SerialNum1 As IxleZa.Prijem.ctlSerialNum

End Class
