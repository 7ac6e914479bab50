Namespace NETCore.Objednavky.Odberatele
Partial Public Class Polozka
    ''' <summary>Produkt polozky ID (OBJEDNAVKY_Polozky.ID_Produkt); -1, kdyz polozka neni (053 ctlOrderRequests).</summary>
    Public Shared Function IDProdukt(ByVal ID As Integer) As Integer
        Dim cm As New SqlCommand("SELECT isnull(ID_Produkt,-1) FROM OBJEDNAVKY_Polozky WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Dim v As Object = cm.ExecuteScalar()
            Return If(v Is Nothing, -1, CInt(v))
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
