Partial Class FrmSeznamPripadu
  Inherits Ixleza.Controls.IForm

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'Form overrides dispose to clean up the component list.
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  Friend WithEvents Pripady1 As IxleZa.ObchodniPripady.Pripady
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.Pripady1 = New IxleZa.ObchodniPripady.Pripady()
    Me.SuspendLayout()
    '
    'Pripady1
    '
    Me.Pripady1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Pripady1.IDKontakt = -1
    Me.Pripady1.Location = New System.Drawing.Point(0, 0)
    Me.Pripady1.Name = "Pripady1"
    Me.Pripady1.Size = New System.Drawing.Size(840, 485)
    Me.Pripady1.TabIndex = 0
    '
    'FrmSeznamPripadu
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.BackColor = System.Drawing.Color.WhiteSmoke
    Me.ClientSize = New System.Drawing.Size(840, 485)
    Me.Controls.Add(Me.Pripady1)
    Me.Name = "FrmSeznamPripadu"
    Me.Text = "Obchodní případy"
    Me.ResumeLayout(False)

  End Sub

End Class
