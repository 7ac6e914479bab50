Namespace NETCore.Warehouse
Partial Public Class Sklady
    ''' <summary>Hlavni sklad strediska (PROVOZOVNY_CIS_Sklady s IsMainStock=1; jinak prvni sklad strediska); -1 zadny.</summary>
    Public Shared Function IDHlavniSkladStrediska(ByVal IDStredisko As Integer) As Integer
        Dim cm As New SqlClient.SqlCommand("SELECT TOP 1 ID FROM PROVOZOVNY_CIS_Sklady WHERE ID_Stredisko=@ID ORDER BY isnull(IsMainStock,0) DESC, ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDStredisko)
            Return CInt(Val(If(cm.ExecuteScalar, -1) & ""))
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
