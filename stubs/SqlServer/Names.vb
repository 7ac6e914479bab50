' Stand-in for SQL Server's catalogue of names: PostgreSQL keeps every name in lower case, so
' the spellings that the schema's DDL used (table dbo.ixl_names) give result columns back their case.
Imports Npgsql

Public Class NameCatalog
    Private ReadOnly Map As New Dictionary(Of String, String)
    Private Shared ReadOnly Catalogs As New Dictionary(Of String, NameCatalog)

    Public Shared Function ForDatabase(db As String, pg As NpgsqlConnection) As NameCatalog
        SyncLock Catalogs
            ' Read again at each login: the loader may have added names since.
            Dim c As NameCatalog = Nothing
            If Not Catalogs.TryGetValue(db, c) Then c = New NameCatalog
            Using cm As New NpgsqlCommand("select lname, name from dbo.ixl_names", pg)
                Try
                    Using rd = cm.ExecuteReader()
                        SyncLock c.Map
                            While rd.Read() : c.Map(rd.GetString(0)) = rd.GetString(1) : End While
                        End SyncLock
                    End Using
                Catch ex As PostgresException
                End Try
            End Using
            Catalogs(db) = c
            Return c
        End SyncLock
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
