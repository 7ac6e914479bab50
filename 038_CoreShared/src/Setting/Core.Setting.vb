' Ensures a settings row exists before it is updated. Each VerifySetID overload inserts
' DefaultValue only when no row matches its key, so an existing value is left untouched. One key
' is SET_ID alone in Z_SYSTEM_GLOBAL_SETTING; the other is SET_ID with SET_IDUser in
' GLOBAL_Setting_User. The command is closed in Finally and any database error propagates to the
' caller.
#Region "Imports"

Imports Core.[Shared].Setting

#End Region

Public Class Service


    ''' <summary>
    ''' Zaregistruje globalni nastaveni
    ''' </summary>
    Public Shared Sub VerifySetID(ByVal ID As Long, ByVal DefaultValue As String)
        Dim P As New SqlClient.SqlCommand("IF NOT EXISTS(SELECT * FROM Z_SYSTEM_GLOBAL_SETTING WHERE  SET_ID=" & ID & ") BEGIN INSERT INTO Z_SYSTEM_GLOBAL_SETTING (SET_ID,SET_VALUE)  SELECT " & ID & ",'" & Database.CorrectSQLString(DefaultValue, 50) & "' END ", Database.Connection)
        Try
            P.ExecuteNonQuery()
        Finally
            Database.Close(P)
        End Try
    End Sub


    Public Shared Sub VerifySetID(ByVal ID As Integer, ByVal IDUzivatel As Integer, ByVal DefaultValue As String)
        Dim P As New SqlClient.SqlCommand("IF NOT EXISTS(SELECT * FROM GLOBAL_Setting_User WHERE  SET_ID=" & ID & " AND SET_IDUser=" & IDUzivatel & ") BEGIN INSERT INTO GLOBAL_Setting_User (SET_ID, SET_IDUser, SET_VALUE)  SELECT " & ID & "," & IDUzivatel & ",'" & Database.CorrectSQLString(DefaultValue, 50) & "' END ", Database.Connection)
        Try
            P.ExecuteNonQuery()
        Finally
            Database.Close(P)
        End Try
    End Sub

End Class
