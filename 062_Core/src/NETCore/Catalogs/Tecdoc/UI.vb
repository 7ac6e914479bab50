Namespace NETCore.Catalogs.Tecdoc
''' <summary>
''' Propojeni vysledku hledani v katalogu TecDoc se skupinami zbozi: nalezene polozky jednoho
''' hledani lezi v SHOP_TecDocConnector pod GUID relace, dokud je ClearSession neodstrani.
''' </summary>
Public Class UI
    Public Shared Sub InsertTecDocConnection(ByVal SessionGUID As String, ByVal Kod As String, ByVal ArticleNo As String, ByVal BrandID As Integer, ByVal BrandName As String, ByVal GenericArticleName As String, ByVal ArticleKey As String, ByVal ArticleID As Integer, ByVal ArticleLinkID As Integer, ByVal GenericArticleID As Integer)
        Dim Cmd As New SqlCommand("INSERT INTO SHOP_TecDocConnector (SessionGUID, Kod, articleNo, brandID, brandName, genericArticleName, articleKey, articleId, articleLinkId, genericArticleId) VALUES (@GUID, @Kod, @No, @Brand, @BrandName, @Name, @Key, @Article, @Link, @Generic)", NETCore.Database.Connection)
        Try
            Cmd.Parameters.AddWithValue("@GUID", SessionGUID)
            Cmd.Parameters.AddWithValue("@Kod", Kod & "")
            Cmd.Parameters.AddWithValue("@No", ArticleNo & "")
            Cmd.Parameters.AddWithValue("@Brand", BrandID)
            Cmd.Parameters.AddWithValue("@BrandName", BrandName & "")
            Cmd.Parameters.AddWithValue("@Name", GenericArticleName & "")
            Cmd.Parameters.AddWithValue("@Key", ArticleKey & "")
            Cmd.Parameters.AddWithValue("@Article", ArticleID)
            Cmd.Parameters.AddWithValue("@Link", ArticleLinkID)
            Cmd.Parameters.AddWithValue("@Generic", GenericArticleID)
            Cmd.ExecuteNonQuery()
        Finally
            NETCore.Database.Close(Cmd)
        End Try
    End Sub

    Public Shared Sub ClearSession(ByVal SessionGUID As String)
        Dim Cmd As New SqlCommand("DELETE FROM SHOP_TecDocConnector WHERE SessionGUID = @GUID", NETCore.Database.Connection)
        Try
            Cmd.Parameters.AddWithValue("@GUID", SessionGUID)
            Cmd.ExecuteNonQuery()
        Finally
            NETCore.Database.Close(Cmd)
        End Try
    End Sub
    ''' <summary>ID vyrobce v katalogu TecDoc (TECDOC_Brands.TecDoc_ID) podle jeho nazvu; 0 kdyz neni.</summary>
    Public Shared Function GetBrandID(ByVal Nazev As String) As Integer
        Dim Cmd As New SqlCommand("SELECT TOP 1 TecDoc_ID FROM TECDOC_Brands WHERE Name=@Nazev ORDER BY ID", NETCore.Database.Connection)
        Try
            Cmd.Parameters.AddWithValue("@Nazev", Trim(Nazev & ""))
            Dim o As Object = Cmd.ExecuteScalar
            Return If(o Is Nothing OrElse IsDBNull(o), 0, CInt(o))
        Finally
            NETCore.Database.Close(Cmd)
        End Try
    End Function
End Class
End Namespace
