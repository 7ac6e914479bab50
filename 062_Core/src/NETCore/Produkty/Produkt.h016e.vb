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

    ''' <summary>Vybrany produkt skupiny; IDProdukt -1, kdyz skupina zadny nema.</summary>
    Public Class PriorizedProduct
        Public Property IDSkupina As Integer
        Public Property IDProdukt As Integer = -1
    End Class

    Partial Public Class PriorizedProducts
        ''' <summary>Vybrany produkt skupiny IDSkupina (ID_Parent produktu); IDProdukt -1, kdyz v seznamu zadny neni.</summary>
        Public ReadOnly Property ItemByIDSkupina(ByVal IDSkupina As Integer) As PriorizedProduct
            Get
                Dim r As New PriorizedProduct With {.IDSkupina = IDSkupina}
                For Each P In Me
                    Dim cm As New SqlCommand("SELECT isnull(ID_Parent,-1) FROM SKLAD_Produkty WHERE ID=@ID", Database.Connection)
                    Try
                        cm.Parameters.AddWithValue("@ID", P)
                        If Val(cm.ExecuteScalar & "") = IDSkupina Then
                            r.IDProdukt = P
                            Exit For
                        End If
                    Finally
                        Database.Close(cm)
                    End Try
                Next
                Return r
            End Get
        End Property
    End Class
End Class
End Namespace
