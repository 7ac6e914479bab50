Partial Class Seznam_PrijateDodaciListy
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

    Friend WithEvents Seznam_Doklady_DodaciListy1 As Seznam_Doklady_DodaciListy

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Seznam_Doklady_DodaciListy1 = New Seznam_Doklady_DodaciListy()
        Me.SuspendLayout()
        '
        'Seznam_Doklady_DodaciListy1
        '
        Me.Seznam_Doklady_DodaciListy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Seznam_Doklady_DodaciListy1.Location = New System.Drawing.Point(0, 0)
        Me.Seznam_Doklady_DodaciListy1.Name = "Seznam_Doklady_DodaciListy1"
        Me.Seznam_Doklady_DodaciListy1.Size = New System.Drawing.Size(856, 493)
        Me.Seznam_Doklady_DodaciListy1.TabIndex = 0
        '
        'Seznam_PrijateDodaciListy
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(856, 493)
        Me.Controls.Add(Me.Seznam_Doklady_DodaciListy1)
        Me.Name = "Seznam_PrijateDodaciListy"
        Me.Tag = "<LS:10#>"
        Me.Text = "Přijaté dodací listy"
        Me.ResumeLayout(False)

    End Sub

End Class
