Imports System.Net
Imports System.Net.Mail

Namespace NETCore.Communication.Email
''' <summary>
''' Odesilani emailu pres SMTP.
''' </summary>
Public Class MailServices
    ''' <summary>
    ''' Odesle email pres systemovy SMTP server (Settings.System.Email).
    ''' </summary>
    Public Shared Function sendmail(ByVal MailTo As String, ByVal Subject As String, ByVal Body As String, ByVal Attachments As String, Optional ByVal IsBodyHtml As Boolean = False) As Boolean
        Return sendmail(Settings.System.Email.SMTPSetting, MailTo, Subject, Body, Attachments, IsBodyHtml)
    End Function

    ''' <summary>
    ''' Odesle email. MailTo i MailCopy muzou obsahovat vice adres (oddelenych , nebo ;), Attachments cesty
    ''' k prilohy oddelene ; (neexistujici soubory se vynechaji). Vraci False, kdyz se odeslani nezdarilo.
    ''' </summary>
    Public Shared Function sendmail(ByVal Setting As Settings.SMTPSetting, ByVal MailTo As String, ByVal Subject As String, ByVal Body As String, ByVal Attachments As String, Optional ByVal IsBodyHtml As Boolean = False, Optional ByVal MailCopy As String = "") As Boolean
        Try
            Using Msg As New MailMessage()
                Msg.From = New MailAddress(Setting.MailFrom)
                For Each Adresa In Split(Replace(MailTo & "", ";", ","), ",")
                    If Trim(Adresa).Length > 0 Then Msg.To.Add(Trim(Adresa))
                Next
                For Each Adresa In Split(Replace(MailCopy & "", ";", ","), ",")
                    If Trim(Adresa).Length > 0 Then Msg.CC.Add(Trim(Adresa))
                Next
                Msg.Subject = Subject
                Msg.Body = Body
                Msg.IsBodyHtml = IsBodyHtml
                For Each Soubor In Split(Attachments & "", ";")
                    If Trim(Soubor).Length > 0 AndAlso Global.System.IO.File.Exists(Trim(Soubor)) Then Msg.Attachments.Add(New Attachment(Trim(Soubor)))
                Next
                Using Client As New SmtpClient(Setting.Server, Setting.Port)
                    If Setting.Login.Length > 0 Then Client.Credentials = New NetworkCredential(Setting.Login, Setting.Password)
                    Client.Send(Msg)
                End Using
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
End Namespace
