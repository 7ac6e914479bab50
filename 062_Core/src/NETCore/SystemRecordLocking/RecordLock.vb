Namespace NETCore.SystemRecordLocking
''' <summary>
''' Zamky zaznamu, ktere drzi uzivatele pri uprave (_SysRecordLocks).
''' </summary>
Public Class RecordLock

    ''' <summary>
    ''' Uvolni vsechny zamky drzene uzivatelem (napr. po padu predchozi relace).
    ''' </summary>
    Public Shared Sub ClearLocks(ByVal IDUser As Integer)
        Dim cm As New SqlCommand("DELETE FROM _SysRecordLocks WHERE ID_Uzivatel=@ID_Uzivatel", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID_Uzivatel", IDUser)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

End Class
End Namespace
