Namespace NETCore.Import
''' <summary>
''' Záznam importů (IMPORT_Sessions): každý import založí relaci se svým názvem, popisem a
''' souborem a na konci do ní zapíše výsledek; přehled importů (frmPrehledImportu) je ukazuje.
''' </summary>
Public Class ImportSessions

    ''' <summary>Založí relaci importu přihlášeného uživatele a vrátí její ID.</summary>
    Public Shared Function CreateSession(ByVal Nazev As String, ByVal Popis As String, ByVal Soubor As String) As Integer
        Dim cmd As New SqlCommand("INSERT INTO IMPORT_Sessions (Nazev, Popis, Soubor, ID_Uzivatel, DatumZahajeni) VALUES (@Nazev, @Popis, @Soubor, @ID_Uzivatel, getdate()); SELECT SCOPE_IDENTITY()", Database.Connection)
        Try
            cmd.Parameters.AddWithValue("@Nazev", Nazev & "")
            cmd.Parameters.AddWithValue("@Popis", Popis & "")
            cmd.Parameters.AddWithValue("@Soubor", Soubor & "")
            cmd.Parameters.AddWithValue("@ID_Uzivatel", Global.Core.CurrentConnection.mdCurrent.User.ID)
            Return CInt(cmd.ExecuteScalar())
        Finally
            Database.Close(cmd)
        End Try
    End Function

    ''' <summary>Ukončí relaci: čas ukončení a výsledek importu.</summary>
    Public Shared Sub EndSession(ByVal ID As Integer, ByVal Vysledek As String)
        Dim cmd As New SqlCommand("UPDATE IMPORT_Sessions SET DatumUkonceni=getdate(), Vysledek=@Vysledek WHERE ID=@ID", Database.Connection)
        Try
            cmd.Parameters.AddWithValue("@Vysledek", Vysledek & "")
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.ExecuteNonQuery()
        Finally
            Database.Close(cmd)
        End Try
    End Sub

End Class
End Namespace
