Namespace NETCore.Import
''' <summary>
''' Záznam importů (IMPORT_Sessions): každý import založí relaci se svým názvem, popisem a
''' souborem a na konci do ní zapíše výsledek; přehled importů (frmPrehledImportu) je ukazuje.
''' </summary>
Public Class ImportSessions

    ''' <summary>Založí relaci importu přihlášeného uživatele a vrátí její ID.</summary>
    Public Shared Function CreateSession(ByVal Nazev As String, ByVal Popis As String, ByVal Soubor As String) As Integer
        Return CInt(Database.Scalar("INSERT INTO IMPORT_Sessions (Nazev, Popis, Soubor, ID_Uzivatel, DatumZahajeni) VALUES (@Nazev, @Popis, @Soubor, @ID_Uzivatel, getdate()); SELECT SCOPE_IDENTITY()", "@Nazev", Nazev & "", "@Popis", Popis & "", "@Soubor", Soubor & "", "@ID_Uzivatel", Global.Core.CurrentConnection.mdCurrent.User.ID))
    End Function

    ''' <summary>Ukončí relaci: čas ukončení a výsledek importu.</summary>
    Public Shared Sub EndSession(ByVal ID As Integer, ByVal Vysledek As String)
        Database.Execute("UPDATE IMPORT_Sessions SET DatumUkonceni=getdate(), Vysledek=@Vysledek WHERE ID=@ID", "@Vysledek", Vysledek & "", "@ID", ID)
    End Sub

End Class
End Namespace
