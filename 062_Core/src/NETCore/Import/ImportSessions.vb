Namespace NETCore.Import
''' <summary>
''' Relace importu (SYSTEM_ImportSessions): CreateSession zapise zacatek importu a vrati jeho ID,
''' EndSession zapise konec.
''' </summary>
Public Class ImportSessions

    Public Shared Function CreateSession(ByVal Nazev As String, ByVal Poznamka As String, ByVal Soubor As String) As Integer
        Dim cm As New SqlCommand("INSERT INTO SYSTEM_ImportSessions (Nazev, Poznamka, Soubor, ID_Uzivatel, Zacatek) VALUES (@Nazev, @Poznamka, @Soubor, @ID_Uzivatel, getdate()) SELECT SCOPE_IDENTITY()", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Nazev", Nazev & "")
            cm.Parameters.AddWithValue("@Poznamka", Poznamka & "")
            cm.Parameters.AddWithValue("@Soubor", Soubor & "")
            cm.Parameters.AddWithValue("@ID_Uzivatel", If(CurrentConnection.mdCurrent.User Is Nothing, -1, CurrentConnection.mdCurrent.User.ID))
            Return CInt(cm.ExecuteScalar)
        Finally
            Database.Close(cm)
        End Try
    End Function

    Public Shared Sub EndSession(ByVal IDSession As Integer, ByVal Poznamka As String)
        Dim cm As New SqlCommand("UPDATE SYSTEM_ImportSessions SET Konec=getdate(), Poznamka=CASE WHEN @Poznamka='' THEN Poznamka ELSE @Poznamka END WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Poznamka", Poznamka & "")
            cm.Parameters.AddWithValue("@ID", IDSession)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

End Class
End Namespace
