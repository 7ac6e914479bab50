Partial Class FrmCenoveAkce
    Inherits Ixleza.Controls.IForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents CenoveAkce1 As IxleZa.Produkty.CenoveAkce

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.CenoveAkce1 = New IxleZa.Produkty.CenoveAkce
        Me.SuspendLayout()
        '
        'CenoveAkce1
        '
        Me.CenoveAkce1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CenoveAkce1.Location = New System.Drawing.Point(0, 0)
        Me.CenoveAkce1.Name = "CenoveAkce1"
        Me.CenoveAkce1.Size = New System.Drawing.Size(832, 510)
        Me.CenoveAkce1.TabIndex = 0
        '
        'FrmCenoveAkce
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(832, 510)
        Me.Controls.Add(Me.CenoveAkce1)
        Me.Name = "FrmCenoveAkce"
        Me.Tag = "<LS:128#>"
        Me.Text = "Cenové akce"
        Me.ResumeLayout(False)

    End Sub

End Class
