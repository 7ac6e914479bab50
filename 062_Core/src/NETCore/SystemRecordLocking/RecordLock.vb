Namespace NETCore.SystemRecordLocking
''' <summary>
''' Zamky zaznamu, ktere drzi uzivatele pri uprave (_SysRecordLocks).
''' </summary>
Public Class RecordLock

    ''' <summary>
    ''' Uvolni vsechny zamky drzene uzivatelem (napr. po padu predchozi relace).
    ''' </summary>
    Public Shared Sub ClearLocks(ByVal IDUser As Integer)
        Database.Execute("DELETE FROM _SysRecordLocks WHERE ID_Uzivatel=@ID_Uzivatel", "@ID_Uzivatel", IDUser)
    End Sub

    ''' <summary>Zamkne zaznam ID tabulky Tabulka pro prihlaseneho uzivatele.</summary>
    Public Shared Sub Lock(ByVal Tabulka As GlobalEnums.Tables, ByVal ID As Integer)
        Database.Execute("INSERT INTO _SysRecordLocks (TableID, RecordID, ID_Uzivatel, Datum) VALUES (@T, @R, @U, GetDate())", "@T", CInt(Tabulka), "@R", ID, "@U", CurrentConnection.mdCurrent.User.ID)
    End Sub

    ''' <summary>Uvolni zamky zaznamu ID tabulky Tabulka drzene prihlasenym uzivatelem.</summary>
    Public Shared Sub Unlock(ByVal Tabulka As GlobalEnums.Tables, ByVal ID As Integer)
        Database.Execute("DELETE FROM _SysRecordLocks WHERE TableID=@T AND RecordID=@R AND ID_Uzivatel=@U", "@T", CInt(Tabulka), "@R", ID, "@U", CurrentConnection.mdCurrent.User.ID)
    End Sub

    ''' <summary>Nektery ze zaznamu IDs tabulky Tabulka drzi zamcen jiny uzivatel.</summary>
    Public Shared Function Locked(ByVal Tabulka As GlobalEnums.Tables, ByVal IDs As List(Of Integer)) As Boolean
        For Each ID As Integer In IDs
            If CInt(Database.Scalar("SELECT count(*) FROM _SysRecordLocks WHERE TableID=@T AND RecordID=@R AND ID_Uzivatel<>@U", "@T", CInt(Tabulka), "@R", ID, "@U", CurrentConnection.mdCurrent.User.ID)) > 0 Then Return True
        Next
        Return False
    End Function

End Class
End Namespace
