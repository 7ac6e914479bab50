Namespace NETCore.Communication.Email
''' <summary>
''' Emailova zprava: SMTP nastaveni odesilatele, prijemce (vice adres oddelenych ; nebo ,), kopie,
''' predmet, obsah (HTML) a prilohy.
''' </summary>
Public Class EmailMessage
    Public Property SMTPSetting As Settings.SMTPSetting
    Public Property Recipient As String = ""
    Public Property RecipientCopy As String = ""
    Public Property Subject As String = ""
    Public Property Content As String = ""
    Public Property Attachments As New AttachmentList

    Public Sub New()
    End Sub

    Public Sub New(ByVal SMTPSetting As Settings.SMTPSetting, ByVal Recipient As String, ByVal Subject As String, ByVal Content As String)
        Me.SMTPSetting = SMTPSetting
        Me.Recipient = Recipient
        Me.Subject = Subject
        Me.Content = Content
    End Sub
End Class
End Namespace
