Namespace NETCore.Users
''' <summary>
''' Skupiny uzivatelu: ucet (UZIVATELE_Ucty) bez uzivatele; jeho Login je nazev skupiny.
''' </summary>
Public Class Group

    ''' <summary>ID skupin podle nazvu (klic polozky je ID jako text).</summary>
    Public Shared Function GetList() As Collection
        Dim Result As New Collection
        Dim cm As New SqlCommand("SELECT ID FROM UZIVATELE_Ucty with (nolock) WHERE ID_Uzivatel IS NULL ORDER BY Login", Database.Connection)
        Dim dr As SqlDataReader = cm.ExecuteReader
        Try
            While dr.Read
                Result.Add(CInt(dr("ID")), CStr(dr("ID")))
            End While
        Finally
            Database.Close(dr, cm)
        End Try
        Return Result
    End Function

    Public Shared Function NazevSkupiny(ByVal ID As Integer) As String
        Return Trim(Database.Scalar("SELECT Login FROM UZIVATELE_Ucty with (nolock) WHERE ID=@ID", "@ID", ID) & "")
    End Function

End Class
End Namespace
