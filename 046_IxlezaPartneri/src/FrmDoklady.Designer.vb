<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDoklady
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Seznam_Doklady1 As Core.Seznam_Doklady
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDoklady))
        Me.Seznam_Doklady1 = New Core.Seznam_Doklady
        Me.SuspendLayout()
        '
        'Seznam_Doklady1
        '
        Me.Seznam_Doklady1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Seznam_Doklady1.IDKontakt = -1
        Me.Seznam_Doklady1.Location = New System.Drawing.Point(0, 0)
        Me.Seznam_Doklady1.Name = "Seznam_Doklady1"
        Me.Seznam_Doklady1.Size = New System.Drawing.Size(848, 465)
        Me.Seznam_Doklady1.TabIndex = 0
        Me.Seznam_Doklady1.TypFiltruKontaktu = CType(-1, Core.Seznam_Doklady.FiltrKontaktu)
        Me.Seznam_Doklady1.VeiwPrijateDoklady = True
        Me.Seznam_Doklady1.ViewFactoring = True
        Me.Seznam_Doklady1.ViewInterniDoklady = True
        Me.Seznam_Doklady1.ViewVydaneDoklady = True
        Me.Seznam_Doklady1.ViewZapocty = True
        '
        'FrmDoklady
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(848, 465)
        Me.Controls.Add(Me.Seznam_Doklady1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmDoklady"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seznam dokladů odběratele/dodavatele"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
