Imports System.Data.SqlClient

Namespace NETCore.Ceny.Nakupni
''' <summary>Nakupni (pevna) cena produktu (SKLAD_Produkty.Cena_Nakupni).</summary>
Public Class Produktove

    ''' <summary>Nakupni cena produktu IDProdukt v zakladni mene; bez ceny 0.</summary>
    Public Shared Property NakupniCena(ByVal IDProdukt As Integer) As Double
        Get
            Dim cm As New SqlCommand("SELECT Cena_Nakupni FROM SKLAD_Produkty WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", IDProdukt)
                Return Database.cSysnum(cm.ExecuteScalar & "")
            Finally
                Database.Close(cm)
            End Try
        End Get
        Set(ByVal value As Double)
            Dim cm As New SqlCommand("UPDATE SKLAD_Produkty SET Cena_Nakupni=@C WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@C", value)
                cm.Parameters.AddWithValue("@ID", IDProdukt)
                cm.ExecuteNonQuery()
            Finally
                Database.Close(cm)
            End Try
        End Set
    End Property

End Class
End Namespace
