Namespace NETCore.Users
''' <summary>
''' Skupina uzivatelu: ucet bez ID_Uzivatel v UZIVATELE_Ucty, jehoz Login je nazev skupiny.
''' </summary>
Public Class Group
    ''' <summary>Nazev skupiny; neexistujici skupina da "".</summary>
    Public Shared Function NazevSkupiny(ByVal IDSkupina As Integer) As String
        Dim cm As New SqlCommand("SELECT Login FROM UZIVATELE_Ucty WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDSkupina)
            Return cm.ExecuteScalar() & ""
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
