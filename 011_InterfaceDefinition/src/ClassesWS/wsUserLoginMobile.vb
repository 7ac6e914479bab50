' Holds the user ID, account ID, user name and web version returned for a mobile login. The fields
' are camelCase, and because data member names default to field names, they appear that way on the
' wire.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsUserLoginMobile

        Sub New(ByVal id As Integer, ByVal acc_id As Integer, ByVal user_name As String, ByVal web_version As String)
            userID = id
            userAccountID = acc_id
            userName = user_name
            webVersion = web_version
        End Sub
        <DataMember()> _
        Public userID As Integer
        <DataMember()> _
        Public userAccountID As Integer
        <DataMember()> _
        Public userName As String
        <DataMember()> _
        Public webVersion As String

    End Class

End Namespace
