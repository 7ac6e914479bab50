' Reads and writes the goods-return note stored on a product's SKLAD_Produkty row.
Imports System.Data.SqlClient

Namespace NETCore.Produkty
Partial Public Class Produkt
    ''' <summary>Poznamka k vraceni zbozi produktu (SKLAD_Produkty.Info_VraceniZbozi), prazdna = bez poznamky.</summary>
    Public Shared Property PoznamkaKVraceniZbozi(ByVal IDProdukt As Integer) As String
        Get
            ' isnull and & "" make a NULL column or a missing row read as an empty string.
            Return Database.Scalar("SELECT isnull(Info_VraceniZbozi,'') FROM SKLAD_Produkty WHERE ID=@ID", "@ID", IDProdukt) & ""
        End Get
        Set(ByVal value As String)
            ' The update touches only the row with this ID; if there is no such row, nothing
            ' changes.
            Database.Execute("UPDATE SKLAD_Produkty SET Info_VraceniZbozi=@Value WHERE ID=@ID", "@Value", value, "@ID", IDProdukt)
        End Set
    End Property
End Class
End Namespace
