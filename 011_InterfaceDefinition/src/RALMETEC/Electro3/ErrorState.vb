' Holds an error code with its text, starting at code 0 with text "OK".
Namespace RALMETEC.Electro3
    Public Class ErrorState
        Public Property Code As Integer = 0
        Public Property Text As String = "OK"

        Public Sub New()

        End Sub
        Public Sub New(code As Integer, text As String)
            Me.Code = code
            Me.Text = text
        End Sub
    End Class
End Namespace
