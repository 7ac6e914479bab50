Imports System.Data.SqlClient

Namespace NETCore.ChangeLog
''' <summary>Zapis do zaznamu zmen (SYSTEM_ChangeLog), ktery ukazuje frmChangeLog.</summary>
Public Class Logger

    ''' <summary>Zapise zmenu ChangeType zaznamu ID druhu RecordType s popisem Popis za prihlaseneho uzivatele.</summary>
    Public Shared Sub WriteLog(ByVal ID As Integer, ByVal RecordType As Enums.RecordTypes, ByVal ChangeType As Enums.RecordChangeTypes, ByVal Popis As String)
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("INSERT INTO SYSTEM_ChangeLog (Datum, ID_Uzivatel, RecordType, ID_Record, ChangeType, Popis) VALUES (getdate(), @U, @T, @ID, @C, @P)", cn)
            cm.Parameters.AddWithValue("@U", CurrentConnection.mdCurrent.User.ID)
            cm.Parameters.AddWithValue("@T", CInt(RecordType))
            cm.Parameters.AddWithValue("@ID", ID)
            cm.Parameters.AddWithValue("@C", CInt(ChangeType))
            cm.Parameters.AddWithValue("@P", Popis)
            cm.ExecuteNonQuery()
        End Using
    End Sub
End Class
End Namespace
