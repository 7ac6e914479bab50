Imports System.Data.SqlClient
Namespace NETCore.Produkty
Partial Public Class Produkt

    ''' <summary>Produkt ID je archivovany (SKLAD_Produkty.Archivace = 1).</summary>
    Public Shared Function IsArchived(ByVal ID As Integer) As Boolean
        Dim cm As New SqlCommand("SELECT isnull(Archivace,0) FROM SKLAD_Produkty WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Return Val(cm.ExecuteScalar & "") = 1
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
