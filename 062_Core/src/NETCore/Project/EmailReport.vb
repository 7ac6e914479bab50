' Builds a plain-text message about one PROJECT_Items task and mails it to a list of addresses.
' SendAsync calls Compose on the calling thread, so all database reads finish there, and only the
' finished subject and body are handed to a background Task.
Namespace NETCore.Project
''' <summary>
''' Email s informaci o ukolu (nazev, partner, stav, popis) pro zadane adresy; posila se pres
''' systemovy SMTP server (Communication.Email.MailServices) na pozadi.
''' </summary>
Public Class EmailReport
    Private ReadOnly iIDTask As Integer
    Private ReadOnly iRecipients As List(Of String)

    Public Sub New(ByVal IDTask As Integer, ByVal Recipients As List(Of String))
        iIDTask = IDTask
        ' A Nothing list becomes an empty one, so the Count check in SendAsync cannot hit a null
        ' reference.
        iRecipients = If(Recipients, New List(Of String))
    End Sub

    ''' <summary>Predmet a text emailu podle ukolu.</summary>
    Public Function Compose(ByRef Subject As String) As String
        Dim cm As New SqlCommand("SELECT ID, TaskName, Description, IDPartner, TaskFinished, TaskCancelled, TaskRejected FROM PROJECT_Items WHERE ID=@ID", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Dim Body As New System.Text.StringBuilder
        Try
            cm.Parameters.AddWithValue("@ID", iIDTask)
            rd = cm.ExecuteReader
            ' For an unknown task ID, Subject keeps the caller's value and the body is empty.
            If rd.Read Then
                Subject = "Úkol č. " & iIDTask & ": " & Trim(rd("TaskName") & "")
                Dim IDPartner As Integer = CInt(Val(rd("IDPartner") & ""))
                ' Finished wins over cancelled, and cancelled over rejected; a task with none of
                ' the three flags equal to 1 is reported as open.
                Dim Stav As String = If(Val(rd("TaskFinished") & "") = 1, "dokončen", If(Val(rd("TaskCancelled") & "") = 1, "zrušen", If(Val(rd("TaskRejected") & "") = 1, "odmítnut", "otevřen")))
                ' The reader is closed before cm is reused for the second query on the same
                ' connection.
                rd.Close()
                Body.AppendLine(Subject)
                Body.AppendLine("Partner: " & Partneri.Partner.Nazev(IDPartner))
                Body.AppendLine("Stav: " & Stav)
                Body.AppendLine()
                cm.CommandText = "SELECT Description FROM PROJECT_Items WHERE ID=@ID"
                Body.AppendLine(Trim(cm.ExecuteScalar & ""))
            End If
        Finally
            Database.Close(rd, cm)
        End Try
        Return Body.ToString
    End Function

    ''' <summary>Posle email na pozadi; bez adres nedela nic.</summary>
    Public Sub SendAsync()
        If iRecipients.Count = 0 Then Exit Sub
        Dim Subject As String = ""
        Dim Body As String = Compose(Subject)
        ' All recipients go into a single comma-separated address string for one sendmail call.
        Dim MailTo As String = String.Join(",", iRecipients)
        Threading.Tasks.Task.Run(Sub() Communication.Email.MailServices.sendmail(MailTo, Subject, Body, ""))
    End Sub
End Class
End Namespace
