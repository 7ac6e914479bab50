Namespace NETCore.Catalogs.Tecdoc
Partial Public Class UI

    ''' <summary>Jmeno znacky katalogu s cislem BrandNo (TECDOC_Brands.TecDoc_ID); prazdne, kdyz ji katalog nezna.</summary>
    Public Shared Function GetBrandName(ByVal BrandNo As String) As String
        If Not IsNumeric(BrandNo) Then Return ""
        Dim Cmd As New SqlCommand("SELECT Name FROM TECDOC_Brands WHERE TecDoc_ID=@ID", NETCore.Database.Connection)
        Try
            Cmd.Parameters.AddWithValue("@ID", CInt(BrandNo))
            Return Trim(Cmd.ExecuteScalar & "")
        Finally
            NETCore.Database.Close(Cmd)
        End Try
    End Function

End Class
End Namespace
