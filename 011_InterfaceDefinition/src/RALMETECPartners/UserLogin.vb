' Holds an ID, Login and Heslo as public fields; IsValid stays False with the empty constructor
' and is set True by the three-argument one, which does not inspect its values.
Namespace RALMETECPartners
Public Class UserLogin
    Public ID As Integer = -1
    Public Login As String = String.Empty
    Public Heslo As String = String.Empty
    Public IsValid As Boolean = False

    Public Sub New()

    End Sub

    Public Sub New(pID As Integer, pLogin As String, pHeslo As String)
        ID = pID
        Login = pLogin
        Heslo = pHeslo
        IsValid = True
    End Sub
End Class
End Namespace
