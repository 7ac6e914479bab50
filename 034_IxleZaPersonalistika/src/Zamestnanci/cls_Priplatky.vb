' Shared helpers that each run one parameterized UPDATE on the PERSONALISTIKA_Priplatky table over
' the shared Core.NETCore.Database.Connection, then hand the adapter to Database.Close. Each SQL
' command lives in a SqlDataAdapter's SelectCommand and runs with ExecuteNonQuery, so no data is
' read back. CreateNewPriplatek gets an ID from Database.NewID, sets that row's starting values
' and returns the ID. The Update_ methods each change one column of a row picked by ID.
Namespace Zamestnanci

Public Class cls_Priplatky

    Public Shared Sub Update_Aktivni(ByVal ID As Integer, ByVal State As Boolean)
        ' The adapter only carries the command: Fill is never called, so SelectCommand runs the
        ' UPDATE directly.
        Dim da As New SqlClient.SqlDataAdapter("UPDATE PERSONALISTIKA_Priplatky SET Aktivni = @State WHERE ID = @ID", Core.NETCore.Database.Connection)
        da.SelectCommand.Parameters.AddWithValue("@State", CByte(State))
        da.SelectCommand.Parameters.AddWithValue("@ID", ID)
        da.SelectCommand.ExecuteNonQuery()
        Core.NETCore.Database.Close(da)
    End Sub

    Public Shared Sub Update_Zamknuto(ByVal ID As Integer, ByVal State As Boolean)
        Dim da As New SqlClient.SqlDataAdapter("UPDATE PERSONALISTIKA_Priplatky SET Zamknuto = @State WHERE ID = @ID", Core.NETCore.Database.Connection)
        da.SelectCommand.Parameters.AddWithValue("@State", CByte(State))
        da.SelectCommand.Parameters.AddWithValue("@ID", ID)
        da.SelectCommand.ExecuteNonQuery()
        Core.NETCore.Database.Close(da)
    End Sub

    Public Shared Sub Update_Zavedeno(ByVal ID As Integer)
        ' GETDATE() is evaluated on the database server, so the stored time follows the server's
        ' clock rather than the client's.
        Dim da As New SqlClient.SqlDataAdapter("UPDATE PERSONALISTIKA_Priplatky SET DatumZavedeni = GETDATE() WHERE ID = @ID", Core.NETCore.Database.Connection)
        da.SelectCommand.Parameters.AddWithValue("@ID", ID)
        da.SelectCommand.ExecuteNonQuery()
        Core.NETCore.Database.Close(da)
    End Sub

    Public Shared Sub Update_Zapsal(ByVal ID As Integer)
        Dim da As New SqlClient.SqlDataAdapter("UPDATE PERSONALISTIKA_Priplatky SET Zapsal = @Zapsal WHERE ID = @ID", Core.NETCore.Database.Connection)
        ' The stored value is the ID of the user in the current session, not a value passed in by
        ' the caller.
        da.SelectCommand.Parameters.AddWithValue("@Zapsal", Core.CurrentConnection.mdCurrent.User.ID)
        da.SelectCommand.Parameters.AddWithValue("@ID", ID)
        da.SelectCommand.ExecuteNonQuery()
        Core.NETCore.Database.Close(da)
    End Sub

    Public Shared Sub Update_Zrusil(ByVal ID As Integer)
        Dim da As New SqlClient.SqlDataAdapter("UPDATE PERSONALISTIKA_Priplatky SET Zrusil = @Zrusil WHERE ID = @ID", Core.NETCore.Database.Connection)
        da.SelectCommand.Parameters.AddWithValue("@Zrusil", Core.CurrentConnection.mdCurrent.User.ID)
        da.SelectCommand.Parameters.AddWithValue("@ID", ID)
        da.SelectCommand.ExecuteNonQuery()
        Core.NETCore.Database.Close(da)
    End Sub

    Public Shared Function CreateNewPriplatek(ByVal ID_Zamestnanec As Integer, ByVal IDPP As Integer) As Integer
        Dim nID As Integer = Core.NETCore.Database.NewID("PERSONALISTIKA_Priplatky")
        ' The new row starts active and unlocked, with Zrusil set to -1; Update_Zrusil later
        ' replaces that with a user ID.
        Dim da As New SqlClient.SqlDataAdapter("UPDATE PERSONALISTIKA_Priplatky SET ID_Zamestnanec = @ID_Zamestnanec, ID_PracovniPomer = @IDPP, Aktivni = 1, Zrusil = -1, Zamknuto = 0 WHERE ID = @ID", Core.NETCore.Database.Connection)
        da.SelectCommand.Parameters.AddWithValue("@ID_Zamestnanec", ID_Zamestnanec)
        da.SelectCommand.Parameters.AddWithValue("@IDPP", IDPP)
        da.SelectCommand.Parameters.AddWithValue("@ID", nID)
        da.SelectCommand.ExecuteNonQuery()
        Core.NETCore.Database.Close(da)
        ' The ID is returned even if the UPDATE matched no row, since the affected count is not
        ' checked.
        Return nID
    End Function

End Class

End Namespace
