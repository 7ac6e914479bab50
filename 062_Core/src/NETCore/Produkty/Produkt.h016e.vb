Imports System.Data.SqlClient

Namespace NETCore.Produkty
Partial Public Class Produkt
    ''' <summary>Poznamka k vraceni zbozi produktu (SKLAD_Produkty.Info_VraceniZbozi), prazdna = bez poznamky.</summary>
    Public Shared Property PoznamkaKVraceniZbozi(ByVal IDProdukt As Integer) As String
        Get
            Dim cm As New SqlCommand("SELECT isnull(Info_VraceniZbozi,'') FROM SKLAD_Produkty WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", IDProdukt)
                Return cm.ExecuteScalar & ""
            Finally
                Database.Close(cm)
            End Try
        End Get
        Set(ByVal value As String)
            Dim cm As New SqlCommand("UPDATE SKLAD_Produkty SET Info_VraceniZbozi=@Value WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@Value", value)
                cm.Parameters.AddWithValue("@ID", IDProdukt)
                cm.ExecuteNonQuery()
            Finally
                Database.Close(cm)
            End Try
        End Set
    End Property
End Class
End Namespace
