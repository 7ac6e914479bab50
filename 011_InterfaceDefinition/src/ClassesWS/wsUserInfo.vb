' Carries a user's name, email and phone as plain strings. None has an initializer, so each is
' Nothing until the constructor sets it.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsUserInfo

        Sub New(ByVal user_name As String, ByVal email As String, ByVal phone As String)
            UserName = user_name
            Me.Email = email
            Me.Phone = phone
        End Sub
        <DataMember()> _
        Public UserName As String
        <DataMember()> _
        Public Email As String
        <DataMember()> _
        Public Phone As String

    End Class

End Namespace
