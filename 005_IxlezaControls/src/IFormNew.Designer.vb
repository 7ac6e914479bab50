Partial Class IForm

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'IForm
        '
        Me.ClientSize = New System.Drawing.Size(509, 346)
        Me.Name = "IForm"
        Me.ResumeLayout(False)

    End Sub

End Class
