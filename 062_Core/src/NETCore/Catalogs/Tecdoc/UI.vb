Namespace NETCore.Catalogs.Tecdoc
''' <summary>
''' Propojeni vysledku hledani v katalogu TecDoc se skupinami zbozi: nalezene polozky jednoho
''' hledani lezi v SHOP_TecDocConnector pod GUID relace, dokud je ClearSession neodstrani.
''' </summary>
Public Class UI
    Public Shared Sub InsertTecDocConnection(ByVal SessionGUID As String, ByVal Kod As String, ByVal ArticleNo As String, ByVal BrandID As Integer, ByVal BrandName As String, ByVal GenericArticleName As String, ByVal ArticleKey As String, ByVal ArticleID As Integer, ByVal ArticleLinkID As Integer, ByVal GenericArticleID As Integer)
        NETCore.Database.Execute("INSERT INTO SHOP_TecDocConnector (SessionGUID, Kod, articleNo, brandID, brandName, genericArticleName, articleKey, articleId, articleLinkId, genericArticleId) VALUES (@GUID, @Kod, @No, @Brand, @BrandName, @Name, @Key, @Article, @Link, @Generic)", "@GUID", SessionGUID, "@Kod", Kod & "", "@No", ArticleNo & "", "@Brand", BrandID, "@BrandName", BrandName & "", "@Name", GenericArticleName & "", "@Key", ArticleKey & "", "@Article", ArticleID, "@Link", ArticleLinkID, "@Generic", GenericArticleID)
    End Sub

    Public Shared Sub ClearSession(ByVal SessionGUID As String)
        NETCore.Database.Execute("DELETE FROM SHOP_TecDocConnector WHERE SessionGUID = @GUID", "@GUID", SessionGUID)
    End Sub
    ''' <summary>ID vyrobce v katalogu TecDoc (TECDOC_Brands.TecDoc_ID) podle jeho nazvu; 0 kdyz neni.</summary>
    Public Shared Function GetBrandID(ByVal Nazev As String) As Integer
        Dim o As Object = NETCore.Database.Scalar("SELECT TOP 1 TecDoc_ID FROM TECDOC_Brands WHERE Name=@Nazev ORDER BY ID", "@Nazev", Trim(Nazev & ""))
        Return If(o Is Nothing OrElse IsDBNull(o), 0, CInt(o))
    End Function
End Class
End Namespace
