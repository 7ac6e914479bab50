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

    ''' <summary>Zamkne zaznam ID tabulky Tabulka pro prihlaseneho uzivatele.</summary>
    Public Shared Sub Lock(ByVal Tabulka As GlobalEnums.Tables, ByVal ID As Integer)
        Dim cm As New SqlCommand("INSERT INTO _SysRecordLocks (TableID, RecordID, ID_Uzivatel, Datum) VALUES (@T, @R, @U, GetDate())", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@T", CInt(Tabulka))
            cm.Parameters.AddWithValue("@R", ID)
            cm.Parameters.AddWithValue("@U", CurrentConnection.mdCurrent.User.ID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

    ''' <summary>Uvolni zamky zaznamu ID tabulky Tabulka drzene prihlasenym uzivatelem.</summary>
    Public Shared Sub Unlock(ByVal Tabulka As GlobalEnums.Tables, ByVal ID As Integer)
        Dim cm As New SqlCommand("DELETE FROM _SysRecordLocks WHERE TableID=@T AND RecordID=@R AND ID_Uzivatel=@U", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@T", CInt(Tabulka))
            cm.Parameters.AddWithValue("@R", ID)
            cm.Parameters.AddWithValue("@U", CurrentConnection.mdCurrent.User.ID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

    ''' <summary>Nektery ze zaznamu IDs tabulky Tabulka drzi zamcen jiny uzivatel.</summary>
    Public Shared Function Locked(ByVal Tabulka As GlobalEnums.Tables, ByVal IDs As List(Of Integer)) As Boolean
        For Each ID As Integer In IDs
            Dim cm As New SqlCommand("SELECT count(*) FROM _SysRecordLocks WHERE TableID=@T AND RecordID=@R AND ID_Uzivatel<>@U", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@T", CInt(Tabulka))
                cm.Parameters.AddWithValue("@R", ID)
                cm.Parameters.AddWithValue("@U", CurrentConnection.mdCurrent.User.ID)
                If CInt(cm.ExecuteScalar()) > 0 Then Return True
            Finally
                Database.Close(cm)
            End Try
        Next
        Return False
    End Function

End Class
End Namespace
