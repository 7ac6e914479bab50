<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZamestnanci

    Friend WithEvents CtlZamestnanci1 As Personalistika.Zamestnanci.ctlZamestnanci

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Me.CtlZamestnanci1 = New IxleZa.Personalistika.Zamestnanci.ctlZamestnanci
        Me.SuspendLayout()
        '
        'CtlZamestnanci1
        '
        Me.CtlZamestnanci1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlZamestnanci1.Location = New System.Drawing.Point(0, 0)
        Me.CtlZamestnanci1.Name = "CtlZamestnanci1"
        Me.CtlZamestnanci1.Size = New System.Drawing.Size(821, 535)
        Me.CtlZamestnanci1.TabIndex = 0
        '
        'frmZamestnanci
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(821, 535)
        Me.Controls.Add(Me.CtlZamestnanci1)
        Me.Name = "frmZamestnanci"
        Me.Text = "Zaměstnanci"
        Me.ResumeLayout(False)

    End Sub

End Class
