<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmZavazkyPohledavky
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
        Me.Seznam_Doklady1 = New Core.Seznam_Doklady
        Me.SuspendLayout()
        '
        'Seznam_Doklady1
        '
        Me.Seznam_Doklady1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Seznam_Doklady1.IDKontakt = -1
        Me.Seznam_Doklady1.Location = New System.Drawing.Point(0, 0)
        Me.Seznam_Doklady1.Name = "Seznam_Doklady1"
        Me.Seznam_Doklady1.Size = New System.Drawing.Size(754, 488)
        Me.Seznam_Doklady1.TabIndex = 0
        Me.Seznam_Doklady1.TypFiltruKontaktu = CType(-1, Core.Seznam_Doklady.FiltrKontaktu)
        Me.Seznam_Doklady1.VeiwPrijateDoklady = True
        Me.Seznam_Doklady1.ViewFactoring = True
        Me.Seznam_Doklady1.ViewInterniDoklady = True
        Me.Seznam_Doklady1.ViewPrijateDodaciListy = CType(-1, Core.GrmGetDoklady.ZobrazeniDodacichListu)
        Me.Seznam_Doklady1.ViewStavUhrady = CType(-1, Core.NETCore.Doklady.Vydane.Enums.StavUhrady)
        Me.Seznam_Doklady1.ViewVydaneDoklady = True
        Me.Seznam_Doklady1.ViewZapocty = True
        '
        'FrmZavazkyPohledavky
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(754, 488)
        Me.Controls.Add(Me.Seznam_Doklady1)
        Me.Name = "FrmZavazkyPohledavky"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seznam závazků a pohledávek k odběrateli"
        Me.ResumeLayout(False)

    End Sub

End Class
