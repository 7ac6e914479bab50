Namespace Settings
''' <summary>
''' Pristup k SMTP serveru, pres ktery program odesila emaily.
''' </summary>
Public Class SMTPSetting
    Public Property Server As String = ""
    Public Property Port As Integer = 25
    Public Property Login As String = ""
    Public Property Password As String = ""
    Public Property MailFrom As String = ""
End Class
End Namespace
