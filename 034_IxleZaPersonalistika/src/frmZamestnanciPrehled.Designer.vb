<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZamestnanciPrehled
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
        Me.CtlZamestnanciPrehled1 = New IxleZa.Personalistika.ctlZamestnanciPrehled()
        Me.SuspendLayout()
        '
        'CtlZamestnanciPrehled1
        '
        Me.CtlZamestnanciPrehled1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlZamestnanciPrehled1.Location = New System.Drawing.Point(0, 0)
        Me.CtlZamestnanciPrehled1.Name = "CtlZamestnanciPrehled1"
        Me.CtlZamestnanciPrehled1.Size = New System.Drawing.Size(663, 515)
        Me.CtlZamestnanciPrehled1.TabIndex = 0
        '
        'frmZamestnanciPrehled
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(663, 515)
        Me.Controls.Add(Me.CtlZamestnanciPrehled1)
        Me.Name = "frmZamestnanciPrehled"
        Me.Text = "Kontakty na zaměstnance"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CtlZamestnanciPrehled1 As IxleZa.Personalistika.ctlZamestnanciPrehled
End Class
