' Describes one user record for WCF transfer, holding identifiers, name, server, app name and
' version, contact details and the last login time.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsNMAUser

        ''' <summary>
        ''' Sets all nine fields. No field has an initializer, so the strings are Nothing and the
        ''' integers are 0 until this runs.
        ''' </summary>
        Sub New(ByVal id As Integer, ByVal user_id As Integer, ByVal user_name As String, ByVal server As String, ByVal app_name As String, ByVal app_version As String, ByVal email As String, ByVal phone As String, ByVal last_login As Date)
            Me.ID = id
            UserID = user_id
            UserName = user_name
            Me.Server = server
            AppName = app_name
            AppVersion = app_version
            Me.Email = email
            Me.Phone = phone
            LastLogin = last_login
        End Sub
        <DataMember()> _
        Public ID As Integer
        <DataMember()> _
        Public UserID As Integer
        <DataMember()> _
        Public UserName As String
        <DataMember()> _
        Public Server As String
        <DataMember()> _
        Public AppName As String
        <DataMember()> _
        Public AppVersion As String
        <DataMember()> _
        Public Email As String
        <DataMember()> _
        Public Phone As String
        ''' <summary>
        ''' LastLogin is the only Date here, so it travels as a date value, and a deserialized
        ''' object that lacks it holds DateTime.MinValue.
        ''' </summary>
        <DataMember()> _
        Public LastLogin As Date

    End Class

End Namespace
