<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNastaveniPriorityDodavatele
    Inherits Ixleza.Controls.IForm

    'Form přepisuje metodu Dispose, aby vyčistil seznam součástí.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžadováno Návrhářem formulářů systému Windows
    Private components As System.ComponentModel.IContainer

    'UWAGA: Następująca procedura jest wymagana przez Projektanta formularzy systemu Windows
    'Możesz to modyfikować, używając Projektanta formularzy systemu Windows. 
    'Nie należy modyfikować za pomocą edytora kodu.
    Friend WithEvents Dodavatele_Priorita1 As Dodavatele_Priorita
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Dodavatele_Priorita1 = New Dodavatele_Priorita()
        Me.SuspendLayout()
        '
        'Dodavatele_Priorita1
        '
        Me.Dodavatele_Priorita1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dodavatele_Priorita1.Location = New System.Drawing.Point(0, 0)
        Me.Dodavatele_Priorita1.Name = "Dodavatele_Priorita1"
        Me.Dodavatele_Priorita1.Size = New System.Drawing.Size(800, 486)
        Me.Dodavatele_Priorita1.TabIndex = 0
        '
        'FrmNastaveniPriorityDodavatele
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(800, 486)
        Me.Controls.Add(Me.Dodavatele_Priorita1)
        Me.Name = "FrmNastaveniPriorityDodavatele"
        Me.Text = "Nastavení priorit prodeje dodavatelů"
        Me.ResumeLayout(False)

    End Sub

End Class
