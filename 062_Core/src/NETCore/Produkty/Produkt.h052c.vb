Imports System.Data.SqlClient

Namespace NETCore.Produkty
Partial Public Class Produkt

    ''' <summary>Cizi kod produktu (SKLAD_Produkty.Cizi_Kod); "" kdyz neni.</summary>
    Public Shared ReadOnly Property CiziKodProduktu(ByVal IDProdukt As Integer) As String
        Get
            Dim cm As New SqlCommand("SELECT Cizi_Kod FROM SKLAD_Produkty WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", IDProdukt)
                Return Trim(cm.ExecuteScalar & "")
            Finally
                Database.Close(cm)
            End Try
        End Get
    End Property

End Class
End Namespace
