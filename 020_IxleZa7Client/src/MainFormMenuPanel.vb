Public Class MainFormMenuPanel

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Raised on each button click; this panel only passes the request on.
    ''' </summary>
    Private Sub UltraButton3_Click(sender As Object, e As EventArgs) Handles UltraButton3.Click
        RaiseEvent OnMenuShow()
    End Sub

    Public Event OnMenuShow()
End Class
