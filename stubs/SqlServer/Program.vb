' Stand-in for Microsoft SQL Server: a small TDS server on 127.0.0.1 (port 1433 by default) that
' runs the program's T-SQL on a local PostgreSQL through Npgsql, and the loader of db/.
'   mono bin/SqlServer.exe --pg "Host=127.0.0.1;Port=54320;Username=postgres" [--port 1433]
'   mono bin/SqlServer.exe --pg "..." --database IxleZa --load db     (makes the database when new; loads new db/ files)
' A SQL Server database NAME is the PostgreSQL database name in lower case.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Npgsql

Module Program

    Function Main(args As String()) As Integer
        Dim port = 1433
        Dim pg = "Host=127.0.0.1;Port=54320;Username=postgres"
        Dim database As String = "IxleZa"
        Dim load As String = Nothing
        For i = 0 To args.Length - 2
            Select Case args(i)
                Case "--port" : port = CInt(args(i + 1))
                Case "--pg" : pg = args(i + 1)
                Case "--database" : database = args(i + 1)
                Case "--load" : load = args(i + 1)
            End Select
        Next
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        If load IsNot Nothing Then Return Loader.Load(pg, database, load)

        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & port)
        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim s As New Session(client, pg)
            Dim th As New Thread(AddressOf s.Run) With {.IsBackground = True}
            th.CurrentCulture = Globalization.CultureInfo.InvariantCulture
            th.Start()
        Loop
    End Function

End Module

''' <summary>Creates the database when it is new and loads the files of db/ (NN_name.sql, batches split
''' at GO lines) through the stand-in; a file is loaded once (dbo.ixl_loaded), so files added later
''' go in on the next start, while a file already loaded is not read again.</summary>
Public Module Loader
    Public Function Load(pgBase As String, database As String, folder As String) As Integer
        Dim dbName = database.ToLowerInvariant()
        Dim quoted = """" & dbName.Replace("""", "") & """"
        Dim isNew As Boolean
        Using adm As New NpgsqlConnection(pgBase & ";Database=postgres")
            adm.Open()
            Using c As New NpgsqlCommand("select count(*) from pg_database where datname = @n", adm)
                c.Parameters.AddWithValue("n", dbName)
                isNew = CLng(c.ExecuteScalar()) = 0
            End Using
            If isNew Then
                ' Czech sort order (ch after h, Š after S), as the Czech collation of SQL Server sorts
                Try
                    Using c As New NpgsqlCommand("create database " & quoted & " template template0 encoding 'UTF8' locale_provider icu icu_locale 'cs-CZ' locale 'C.UTF-8'", adm)
                        c.ExecuteNonQuery()
                    End Using
                Catch ex As PostgresException
                    Using c As New NpgsqlCommand("create database " & quoted & " template template0 encoding 'UTF8'", adm)
                        c.ExecuteNonQuery()
                    End Using
                End Try
                Using c As New NpgsqlCommand("alter database " & quoted & " set search_path = dbo, public; " &
                                             "alter database " & quoted & " set datestyle = 'ISO, DMY'", adm)
                    c.ExecuteNonQuery()
                End Using
            End If
        End Using
        Dim current As String = Nothing
        Try
            Using pg As New NpgsqlConnection(pgBase & ";Database=" & dbName)
                pg.Open()
                If isNew Then
                    Using setup As New StreamReader(GetType(Loader).Assembly.GetManifestResourceStream("PgSetup.sql"))
                        Using c As New NpgsqlCommand(setup.ReadToEnd(), pg)
                            c.ExecuteNonQuery()
                        End Using
                    End Using
                    pg.ReloadTypes()
                End If
                Dim loaded As New HashSet(Of String)
                Using c As New NpgsqlCommand("select file from dbo.ixl_loaded", pg)
                    Using rd = c.ExecuteReader()
                        While rd.Read() : loaded.Add(rd.GetString(0)) : End While
                    End Using
                End Using
                Dim names = NameCatalog.ForDatabase(dbName, pg)
                Dim files = If(Directory.Exists(folder), Directory.GetFiles(folder, "*.sql").OrderBy(Function(f) Path.GetFileName(f), StringComparer.Ordinal).ToArray(), New String() {})
                For Each f In files
                    current = Path.GetFileName(f)
                    If loaded.Contains(current) Then Continue For
                    Using c As New NpgsqlCommand("begin", pg) : c.ExecuteNonQuery() : End Using
                    For Each b In Regex.Split(File.ReadAllText(f), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                        If b.Trim() = "" Then Continue For
                        ' A batch that starts with the line "-- PostgreSQL" is PostgreSQL already (functions that stand for stored procedures).
                        If b.TrimStart().StartsWith("-- PostgreSQL", StringComparison.OrdinalIgnoreCase) Then
                            Using c As New NpgsqlCommand(b, pg) : c.ExecuteNonQuery() : End Using
                            Continue For
                        End If
                        Try
                            Dim run As New Runner(pg, Nothing, names, New SessionState)
                            run.RunBatch(b)
                        Catch ex As SqlError
                            Throw New Exception(current & ": " & ex.Message & vbLf & b, ex)
                        End Try
                    Next
                    ' Rows the seed put in with their own IDs move the identity counters on.
                    Using c As New NpgsqlCommand("select dbo.ixl_sync_identities(); insert into dbo.ixl_loaded (file) values (@f); commit", pg)
                        c.Parameters.AddWithValue("f", current)
                        c.ExecuteNonQuery()
                    End Using
                    Console.WriteLine("Loaded " & current)
                Next
            End Using
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
            NpgsqlConnection.ClearAllPools()
            If isNew Then
                ' A half-made database would never be made again: drop it.
                Using adm As New NpgsqlConnection(pgBase & ";Database=postgres")
                    adm.Open()
                    Using c As New NpgsqlCommand("drop database if exists " & quoted, adm)
                        c.ExecuteNonQuery()
                    End Using
                End Using
            End If
            Return 1
        End Try
        Return 0
    End Function
End Module
