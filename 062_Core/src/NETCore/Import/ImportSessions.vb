Namespace NETCore.Import
''' <summary>
''' Relace importu (IMPORT_Sessions): kdo, kdy a z jakeho souboru importoval a s jakym vysledkem.
''' </summary>
Public Class ImportSessions

    ''' <summary>Zalozi relaci importu; vraci jeji ID.</summary>
    Public Shared Function CreateSession(ByVal Nazev As String, ByVal Popis As String, ByVal Soubor As String) As Integer
        Dim cm As New SqlCommand("INSERT INTO IMPORT_Sessions (Nazev, Popis, Soubor, ID_Uzivatel, Zacatek) VALUES (@Nazev, @Popis, @Soubor, @User, GETDATE()); SELECT SCOPE_IDENTITY()", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Nazev", If(Nazev, ""))
            cm.Parameters.AddWithValue("@Popis", If(Popis, ""))
            cm.Parameters.AddWithValue("@Soubor", If(Soubor, ""))
            cm.Parameters.AddWithValue("@User", CurrentConnection.mdCurrent.User.ID)
            Return CInt(cm.ExecuteScalar)
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>Ukonci relaci importu s vysledkem Vysledek (prazdny = bez chyby).</summary>
    Public Shared Sub EndSession(ByVal ID As Integer, ByVal Vysledek As String)
        Dim cm As New SqlCommand("UPDATE IMPORT_Sessions SET Konec=GETDATE(), Vysledek=@Vysledek WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Vysledek", If(Vysledek, ""))
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

End Class
End Namespace
