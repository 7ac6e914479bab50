' Plain holder for the Server, Database, Login and Pwd strings; each starts as an empty string
' rather than Nothing.
Namespace RALMETEC
Public Class ConnectionParams
    Public Property Server() As String = String.Empty
    Public Property Database() As String = String.Empty
    Public Property Login() As String = String.Empty
    Public Property Pwd() As String = String.Empty
End Class
End Namespace
