Namespace NETCore.Communication.Email
''' <summary>
''' Drzi okno pro psani emailu, ktere program preda pri startu (MapClasses: SetNew), a odesila
''' hotove zpravy.
''' </summary>
Public Class Email
    Private Shared iInterface As IEmail = Nothing

    Public Shared Sub SetNew(ByVal Value As IEmail)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetInterface() As IEmail
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>
    ''' Odesle zpravu (HTML) pres jeji SMTP nastaveni: prijemci i kopie oddelene , nebo ;, prilohy
    ''' z AttachmentList. Vraci False, kdyz se odeslani nezdarilo.
    ''' </summary>
    Public Shared Function SendMessage(ByVal Msg As EmailMessage) As Boolean
        Dim Prilohy As New List(Of String)
        For i As Integer = 1 To Msg.Attachments.Count
            Prilohy.Add(Msg.Attachments(i).FileFullPath)
        Next
        Return MailServices.sendmail(Msg.SMTPSetting, Msg.Recipient, Msg.Subject, Msg.Content, String.Join(";", Prilohy), True, Msg.RecipientCopy)
    End Function
End Class
End Namespace
