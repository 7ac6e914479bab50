' Carries one user with a relation ID, first and last name, mail and phone for WCF transfer.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsNPLUser

        ''' <summary>
        ''' Sets all six fields, replacing the -1 and empty-string initializers. IDUser is the one
        ''' field without an initializer and starts at 0.
        ''' </summary>
        Sub New(ByVal id_user As Integer, ByVal id_relation As Integer, ByVal first_name As String, ByVal last_name As String, ByVal mail As String, ByVal phone As String)
            IDUser = id_user
            IDRelation = id_relation
            FirstName = first_name
            LastName = last_name
            Me.Mail = mail
            Me.Phone = phone
        End Sub
        <DataMember()> _
          Public IDUser As Integer
        <DataMember()> _
          Public IDRelation As Integer = -1
        <DataMember()> _
          Public FirstName As String = ""
        <DataMember()> _
          Public LastName As String = ""
        <DataMember()> _
          Public Mail As String = ""
        <DataMember()> _
          Public Phone As String = ""

    End Class

End Namespace
