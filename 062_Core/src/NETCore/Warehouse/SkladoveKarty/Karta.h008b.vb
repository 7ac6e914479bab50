Imports System.Data.SqlClient
Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>Skladova karta: cleny, ktere vola seznam skladovych karet (008 frmList_Karty).</summary>
Partial Public Class Karta

    ''' <summary>Kartu lze odstranit: nema zadny pohyb (DOKLADY_Polozky) a nic skladem.</summary>
    Public Shared Function IsDeletable(ByVal ID As Integer) As Boolean
        Dim cm As New SqlCommand("SELECT CASE WHEN EXISTS (SELECT 1 FROM DOKLADY_Polozky WHERE ID_SkladKarta=@ID) OR isnull((SELECT MJ_FIFO FROM SKLAD_Karty WHERE ID=@ID),0) <> 0 THEN 0 ELSE 1 END", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Return Val(cm.ExecuteScalar & "") = 1
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>Odstrani kartu ID.</summary>
    Public Shared Sub Delete(ByVal ID As Integer)
        Dim cm As New SqlCommand("DELETE FROM SKLAD_Karty WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub
End Class
End Namespace
