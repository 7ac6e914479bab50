<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DB_FIN_ExchangeRates
    Inherits IDashboardPane

    'UserControl overrides dispose to clean up the component list.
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
        Me.CtlViewExRate1 = New Core.ctlViewExRate()
        Me.SuspendLayout()
        '
        'CtlViewExRate1
        '
        Me.CtlViewExRate1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlViewExRate1.Location = New System.Drawing.Point(0, 0)
        Me.CtlViewExRate1.Name = "CtlViewExRate1"
        Me.CtlViewExRate1.Size = New System.Drawing.Size(527, 212)
        Me.CtlViewExRate1.TabIndex = 0
        '
        'DB_FIN_ExchangeRates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CtlViewExRate1)
        Me.Name = "DB_FIN_ExchangeRates"
        Me.Size = New System.Drawing.Size(527, 212)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlViewExRate1 As Core.ctlViewExRate

End Class
