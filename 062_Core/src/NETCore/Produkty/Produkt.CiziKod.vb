' Reads a product's foreign code as a trimmed string.
Imports System.Data.SqlClient

Namespace NETCore.Produkty
Partial Public Class Produkt

    ''' <summary>Cizi kod produktu (SKLAD_Produkty.Cizi_Kod); "" kdyz neni.</summary>
    Public Shared ReadOnly Property CiziKodProduktu(ByVal IDProdukt As Integer) As String
        Get
            ' A NULL or empty result becomes "" through & "", and Trim then removes any padding.
            Return Trim(Database.Scalar("SELECT Cizi_Kod FROM SKLAD_Produkty WHERE ID=@ID", "@ID", IDProdukt) & "")
        End Get
    End Property

End Class
End Namespace
