' Carries an app name with its app version and web version, all as plain strings, so this type
' does no version parsing or comparison.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsNMAVersionCheck

        Sub New(ByVal app_name As String, ByVal app_version As String, ByVal web_version As String)
            AppName = app_name
            AppVersion = app_version
            WebVersion = web_version
        End Sub
        <DataMember()> _
        Public AppName As String
        <DataMember()> _
        Public AppVersion As String
        <DataMember()> _
        Public WebVersion As String

    End Class

End Namespace
