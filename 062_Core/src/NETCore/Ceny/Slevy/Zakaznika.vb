Namespace NETCore.Ceny.Slevy
''' <summary>
''' Slevy zakazniku (SYSTEM_Kontakty_Slevy).
''' </summary>
Public Class Zakaznika

    ''' <summary>Odstrani slevu ID.</summary>
    Public Shared Sub Delete(ByVal ID As Integer)
        Dim cm As New SqlCommand("DELETE FROM SYSTEM_Kontakty_Slevy WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

End Class
End Namespace
