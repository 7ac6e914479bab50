Namespace NETCore.Objednavky.Odberatele
Partial Public Class Polozka
    ''' <summary>Stav zpracovani polozky ID (OBJEDNAVKY_Polozky.WorkStateID, Objekty.PolozkaObjednavkyInfo.eJobState).</summary>
    Public Shared Property IDWorkState(ByVal ID As Integer) As Integer
        Get
            Dim cm As New SqlCommand("SELECT isnull(WorkStateID,0) FROM OBJEDNAVKY_Polozky WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                Return CInt(Val(cm.ExecuteScalar() & ""))
            Finally
                Database.Close(cm)
            End Try
        End Get
        Set(ByVal value As Integer)
            Dim cm As New SqlCommand("UPDATE OBJEDNAVKY_Polozky SET WorkStateID=@H WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@H", value)
                cm.Parameters.AddWithValue("@ID", ID)
                cm.ExecuteNonQuery()
            Finally
                Database.Close(cm)
            End Try
        End Set
    End Property
End Class
End Namespace
