Namespace NETCore.Partneri
''' <summary>
''' Vozidla zakazniku (SHOP_EnhancedInfo_SPZ: SPZ, VIN a popis vozidla zakaznika CustomerID).
''' </summary>
Public Class Vozidla

    ''' <summary>Odstrani vozidlo ID.</summary>
    Public Shared Sub Delete(ByVal ID As Integer)
        Dim cm As New SqlCommand("DELETE FROM SHOP_EnhancedInfo_SPZ WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

End Class
End Namespace
