' Stand-in for SQL Server's catalogue of names: PostgreSQL keeps every name in lower case, so
' the spellings that the schema's DDL used (table dbo.ixl_names) give result columns back their case.
Imports Npgsql

Public Class NameCatalog
    Private ReadOnly Map As New Dictionary(Of String, String)
    Private Loaded As Long = -1
    Private Shared ReadOnly Catalogs As New Dictionary(Of String, NameCatalog)

    ''' <summary>The catalogue of a database, read again when the loader (another process) added names.</summary>
    Public Shared Function ForDatabase(db As String, pg As NpgsqlConnection) As NameCatalog
        Dim c As NameCatalog = Nothing
        SyncLock Catalogs
            If Not Catalogs.TryGetValue(db, c) Then c = New NameCatalog : Catalogs(db) = c
        End SyncLock
        Try
            Using cm As New NpgsqlCommand("select count(*) from dbo.ixl_names", pg)
                Dim n = CLng(cm.ExecuteScalar())
                If n = c.Loaded Then Return c
                cm.CommandText = "select lname, name from dbo.ixl_names"
                Using rd = cm.ExecuteReader()
                    SyncLock c.Map
                        While rd.Read() : c.Map(rd.GetString(0)) = rd.GetString(1) : End While
                        c.Loaded = n
                    End SyncLock
                End Using
            End Using
        Catch ex As PostgresException
            ' a database that the loader did not make has no catalogue
        End Try
        Return c
    End Function

    Public Function TryGet(lname As String, ByRef name As String) As Boolean
        SyncLock Map
            Return Map.TryGetValue(lname, name)
        End SyncLock
    End Function

    ''' <summary>Keeps the spellings that a CREATE/ALTER statement used.</summary>
    Public Sub Record(pg As NpgsqlConnection, spellings As Dictionary(Of String, String))
        For Each kv In spellings
            SyncLock Map
                If Map.ContainsKey(kv.Key) OrElse kv.Key = kv.Value Then Continue For
                Map(kv.Key) = kv.Value
            End SyncLock
            Using cm As New NpgsqlCommand("insert into dbo.ixl_names (lname, name) values (@l, @n) on conflict do nothing", pg)
                cm.Parameters.AddWithValue("l", kv.Key)
                cm.Parameters.AddWithValue("n", kv.Value)
                cm.ExecuteNonQuery()
            End Using
        Next
    End Sub
End Class
