Namespace NETCore.Catalogs.Tecdoc
Partial Public Class UI

    ''' <summary>Jmeno znacky katalogu s cislem BrandNo (TECDOC_Brands.TecDoc_ID); prazdne, kdyz ji katalog nezna.</summary>
    Public Shared Function GetBrandName(ByVal BrandNo As String) As String
        If Trim(BrandNo) = "" OrElse Not IsNumeric(BrandNo) Then Return ""
        Return Trim(NETCore.Database.Scalar("SELECT Name FROM TECDOC_Brands WHERE TecDoc_ID=@ID", "@ID", CInt(BrandNo)) & "")
    End Function

End Class
End Namespace
