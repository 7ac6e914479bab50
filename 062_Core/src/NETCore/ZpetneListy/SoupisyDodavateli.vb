Namespace NETCore.ZpetneListy
''' <summary>Soupisy vracenych polozek pro dodavatele (VRACENKY_Soupisy).</summary>
Public Class SoupisyDodavateli
    Public Shared Function DodavatelID(ByVal IDSoupis As Integer) As Integer
        Dim cm As New SqlClient.SqlCommand("SELECT ID_Dodavatel FROM VRACENKY_Soupisy WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDSoupis)
            Return CInt(Val(cm.ExecuteScalar & ""))
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
