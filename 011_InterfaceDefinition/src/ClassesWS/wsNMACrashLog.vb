' Describes one crash report for WCF transfer, covering the user's identity, device serial and
' IMEI numbers, app, system and web versions, Memories text and a stack text. Every value comes
' straight from the constructor and none is checked or converted. LogDate is a String rather than
' a Date, so whatever format the sender used passes through as plain text.
Imports System.Runtime.Serialization
Imports System.Collections.Generic

Namespace ClassesWS
    <DataContract()> _
    Public Class wsNMACrashLog

        ''' <summary>
        ''' Takes fourteen positional arguments in field order. Many neighbouring arguments are
        ''' Strings, so swapping two of them still compiles and silently stores text in the wrong
        ''' member.
        ''' </summary>
        Sub New(ByVal id As Integer, ByVal user_id As Integer, ByVal user_accid As Integer, ByVal user_name As String, ByVal err_type As Integer, ByVal serial_number As String, ByVal imei_number As String, _
                ByVal log_date As String, ByVal system_version As String, ByVal app As String, ByVal app_version As String, ByVal web_version As String, ByVal memories As String, ByVal stack As String)
            Me.ID = id
            UserID = user_id
            UserAccID = user_accid
            UserName = user_name
            ErrorType = err_type
            SerialNumber = serial_number
            ImeiNumber = imei_number
            LogDate = log_date
            SystemVersion = system_version
            Me.App = app
            AppVersion = app_version
            WebVersion = web_version
            Me.Memories = memories
            Me.Stack = stack
        End Sub
        ''' <summary>
        ''' ID, UserID, UserAccID and ErrorType have no initializers, so they read 0 until set.
        ''' </summary>
        <DataMember()> _
        Public ID As Integer
        <DataMember()> _
        Public UserID As Integer
        <DataMember()> _
        Public UserAccID As Integer
        <DataMember()> _
        Public UserName As String
        <DataMember()> _
        Public ErrorType As Integer
        <DataMember()> _
          Public SerialNumber As String
        <DataMember()> _
        Public ImeiNumber As String
        <DataMember()> _
        Public LogDate As String
        <DataMember()> _
        Public SystemVersion As String
        <DataMember()> _
        Public App As String
        <DataMember()> _
        Public AppVersion As String
        <DataMember()> _
         Public WebVersion As String
        <DataMember()> _
        Public Memories As String
        <DataMember()> _
        Public Stack As String

    End Class

End Namespace
