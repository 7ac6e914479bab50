Namespace Settings.User
''' <summary>
''' Emailove ucty uzivatele (UZIVATELE_Emaily): hlavni ucet (Hlavni=1) a dalsi ucty, kazdy se svym
''' SMTP serverem a adresou odesilatele.
''' </summary>
Public Class Email
    Private Const SQLUcet As String = "SELECT ID, Email, SMTPServer, SMTPPort, SMTPLogin, SMTPPass FROM UZIVATELE_Emaily WHERE "

    ''' <summary>Adresa odesilatele hlavniho uctu uzivatele; "" kdyz ucet nema.</summary>
    Public Shared Function SMTPServerMailFrom(ByVal IDUzivatel As Integer) As String
        Return SMTPSetting(IDUzivatel).MailFrom
    End Function

    ''' <summary>SMTP nastaveni hlavniho uctu uzivatele (prazdne, kdyz ucet nema).</summary>
    Public Shared Function SMTPSetting(ByVal IDUzivatel As Integer) As Global.Core.Settings.SMTPSetting
        Return ReadSetting(SQLUcet & "ID_Uzivatel=@ID AND Hlavni=1", IDUzivatel)
    End Function

    ''' <summary>Dalsi ucty uzivatele: ID uctu a adresa odesilatele.</summary>
    Public Shared Function AdditionalsEmailInfo(ByVal IDUzivatel As Integer) As Dictionary(Of Integer, String)
        Dim Ucty As New Dictionary(Of Integer, String)
        Dim cm As New SqlCommand(SQLUcet & "ID_Uzivatel=@ID AND isnull(Hlavni,0)=0 ORDER BY ID", NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", IDUzivatel)
        Using rd As SqlDataReader = cm.ExecuteReader
            While rd.Read
                Ucty.Add(CInt(rd("ID")), Trim(rd("Email") & ""))
            End While
        End Using
        NETCore.Database.Close(cm)
        Return Ucty
    End Function

    ''' <summary>SMTP nastaveni dalsiho uctu podle jeho ID.</summary>
    Public Shared Function AdditionalEmailSMTPSetting(ByVal IDUcet As Integer) As Global.Core.Settings.SMTPSetting
        Return ReadSetting(SQLUcet & "ID=@ID", IDUcet)
    End Function

    Private Shared Function ReadSetting(ByVal SQL As String, ByVal ID As Integer) As Global.Core.Settings.SMTPSetting
        Dim s As New Global.Core.Settings.SMTPSetting
        Dim cm As New SqlCommand(SQL, NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", ID)
        Using rd As SqlDataReader = cm.ExecuteReader
            If rd.Read Then
                s.MailFrom = Trim(rd("Email") & "")
                s.Server = Trim(rd("SMTPServer") & "")
                s.Port = CInt(Val(rd("SMTPPort") & ""))
                s.Login = Trim(rd("SMTPLogin") & "")
                s.Password = Trim(rd("SMTPPass") & "")
            End If
        End Using
        NETCore.Database.Close(cm)
        Return s
    End Function
End Class
End Namespace
