' Stand-in for SQL Server's statement execution: runs one T-SQL batch (or one sp_executesql call)
' against the session's PostgreSQL connection and hands result sets, row counts and transaction
' changes to the session.
Imports System.Text.RegularExpressions
Imports Npgsql
Imports NpgsqlTypes

Public Class Runner
    Implements IRewriteContext

    Private ReadOnly Pg As NpgsqlConnection
    Private ReadOnly Sink As IResultSink
    Private ReadOnly Names As NameCatalog
    Public Vars As New Dictionary(Of String, Variable)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly TableVars As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly Session As SessionState
    Private RowCount As Long
    ' placeholders of the statement being built: @pN -> variable
    Private Params As New List(Of Variable)

    Private Class ReturnSignal : Inherits Exception : End Class
    Private Class BreakSignal : Inherits Exception : End Class

    Public Sub New(pg As NpgsqlConnection, sink As IResultSink, names As NameCatalog, session As SessionState)
        Me.Pg = pg : Me.Sink = sink : Me.Names = names : Me.Session = session
    End Sub

#Region "IRewriteContext"
    Public Function VarRef(name As String) As String Implements IRewriteContext.VarRef
        Dim v As Variable = Nothing
        If Not Vars.TryGetValue(name, v) Then Throw New SqlError(137, "Must declare the scalar variable """ & name & """.", 15)
        Params.Add(v)
        Return "@p" & Params.Count
    End Function

    Public Function IsTableVar(name As String) As Boolean Implements IRewriteContext.IsTableVar
        Return TableVars.Contains(name)
    End Function

    Public Function SysVar(name As String) As String Implements IRewriteContext.SysVar
        Select Case name.ToUpperInvariant()
            Case "@@IDENTITY" : Return "dbo.scope_identity()"
            Case "@@ROWCOUNT" : Return RowCount.ToString()
            Case "@@TRANCOUNT" : Return Session.TranCount.ToString()
            ' @@ERROR always reads 0 in this stub, unlike SQL Server, where it holds the error
            ' number of the statement just run.
            Case "@@ERROR" : Return "0"
            Case "@@SPID" : Return "pg_backend_pid()"
            Case "@@VERSION" : Return "'Microsoft SQL Server (IxleZa stand-in on PostgreSQL)'"
            Case "@@SERVERNAME" : Return "'IXLEZA'"
            ' @@DATEFIRST is fixed at 1 here, while SQL Server returns the current SET DATEFIRST
            ' value, which is 7 by default for us_english.
            Case "@@DATEFIRST" : Return "1"
            ' An unknown @@ name reads as null here, whereas SQL Server rejects it with error 137.
            Case Else : Return "null"
        End Select
    End Function
#End Region

    Public Sub RunBatch(sql As String)
        Dim stmts = New BatchParser(Lexer.Tokenize(sql)).ParseAll()
        Try
            For Each s In stmts
                Exec(s)
            Next
        Catch ex As ReturnSignal
        Finally
            For Each tv In TableVars
                Try
                    Execute("drop table if exists " & """" & tv.ToLowerInvariant() & """", Nothing, False)
                Catch
                End Try
            Next
        End Try
    End Sub

    Private Sub Exec(s As Stmt)
        Select Case s.Kind
            Case "BLOCK"
                For Each x In s.Items : Exec(x) : Next
            Case "IF"
                If EvalCond(s.Cond) Then
                    If s.A IsNot Nothing Then Exec(s.A)
                ElseIf s.B IsNot Nothing Then
                    Exec(s.B)
                End If
            Case "WHILE"
                Dim n = 0
                ' The loop stops silently after 1,000,000 passes, a cap that SQL Server does not
                ' have.
                While EvalCond(s.Cond) AndAlso n < 1000000
                    Try
                        If s.A IsNot Nothing Then Exec(s.A)
                    Catch ex As BreakSignal
                        Exit While
                    End Try
                    n += 1
                End While
            Case "TRY"
                Try
                    Exec(s.A)
                Catch ex As SqlError
                    Session.LastError = ex
                    If s.B IsNot Nothing Then Exec(s.B)
                End Try
            Case Else
                ExecSimple(s.Toks)
        End Select
    End Sub

    Private Shared Function W(text As String) As Token
        Return New Token(TokKind.Word, text, text, True)
    End Function
    Private Shared Function O(text As String) As Token
        Return New Token(TokKind.Op, text, text, True)
    End Function

    Private Function EvalCond(cond As List(Of Token)) As Boolean
        Dim toks As New List(Of Token) From {W("SELECT"), W("CASE"), W("WHEN")}
        toks.AddRange(cond)
        toks.AddRange({W("THEN"), New Token(TokKind.Num, "1", "1", True), W("ELSE"), New Token(TokKind.Num, "0", "0", True), W("END")})
        Dim v = Scalar(toks)
        Return v IsNot DBNull.Value AndAlso Convert.ToInt32(v) = 1
    End Function

    Private Function Scalar(toks As List(Of Token)) As Object
        Params = New List(Of Variable)
        Dim r = Rewriter.Rewrite(toks, Me)
        Dim rows = Execute(r.Sql, Nothing, True)
        If rows Is Nothing OrElse rows.Count = 0 Then Return DBNull.Value
        Return rows(0)(0)
    End Function

    Private Sub ExecSimple(toks As List(Of Token))
        Params = New List(Of Variable)
        Dim first = toks(0)
        Select Case first.Upper
            Case "DECLARE" : Declare_(toks)
            ' Every SET option other than IDENTITY_INSERT OFF and a variable assignment is
            ' ignored. So SET NOCOUNT ON does not stop the row-count messages, and SET TRANSACTION
            ' ISOLATION LEVEL does not change the isolation, unlike SQL Server.
            Case "SET"
                If toks.Count > 3 AndAlso toks(1).Is_("IDENTITY_INSERT") AndAlso toks(toks.Count - 1).Is_("OFF") Then
                    Execute("select dbo.ixl_sync_identities()", Nothing, False)
                ElseIf toks.Count > 2 AndAlso toks(1).Text.StartsWith("@") AndAlso Not toks(1).Text.StartsWith("@@") Then
                    Dim v = GetVar(toks(1).Text)
                    Dim opAt = 2
                    Dim expr = toks.Skip(3).ToList()
                    If toks(2).Text = "+=" OrElse toks(2).Text = "-=" Then
                        expr.Insert(0, O(toks(2).Text.Substring(0, 1)))
                        expr.Insert(0, toks(1))
                    End If
                    Assign(v, expr)
                End If
                ' other SET options (NOCOUNT, DATEFORMAT, ANSI_..., TRANSACTION ISOLATION LEVEL ...) need nothing here
            Case "BEGIN"
                BeginTran()
            Case "COMMIT"
                CommitTran()
            Case "ROLLBACK"
                If toks.Count > 2 AndAlso Session.TranCount > 0 AndAlso Not toks(2).Is_(";") AndAlso toks(1).Is_("TRAN", "TRANSACTION") AndAlso Session.Savepoints.Contains(toks(2).Value.ToLowerInvariant()) Then
                    Execute("rollback to savepoint " & """" & toks(2).Value.ToLowerInvariant() & """", Nothing, False)
                Else
                    RollbackTran()
                End If
            Case "SAVE"
                ' Outside a transaction, SAVE TRANSACTION is silently skipped here, whereas SQL
                ' Server raises error 628.
                If Session.TranCount > 0 AndAlso toks.Count > 2 Then
                    Session.Savepoints.Add(toks(2).Value.ToLowerInvariant())
                    Execute("savepoint " & """" & toks(2).Value.ToLowerInvariant() & """", Nothing, False)
                End If
            ' PRINT sends no message to the client, and GRANT changes no permission here, unlike
            ' SQL Server.
            Case "PRINT", "USE", "GO", "GRANT"
            Case "DBCC" ' index and consistency maintenance (DBREINDEX ...): PostgreSQL keeps its own indexes
            Case "RETURN" : Throw New ReturnSignal()
            Case "BREAK" : Throw New BreakSignal()
            ' CONTINUE does nothing in this stub, so the rest of the loop body still runs. In SQL
            ' Server it jumps back to the WHILE test.
            Case "CONTINUE"
            Case "RAISERROR", "THROW"
                Dim msg = toks.FirstOrDefault(Function(x) x.Kind = TokKind.Str)
                Dim nums = toks.Where(Function(x) x.Kind = TokKind.Num).Select(Function(x) CInt(Val(x.Text))).ToList()
                Dim sev = If(first.Is_("RAISERROR") AndAlso nums.Count > 0, nums(0), 16)
                ' Severity 10 or lower ends the statement with no message sent, while SQL Server
                ' still returns the text to the client as an informational message.
                If sev <= 10 Then Exit Select ' a message only, the batch goes on
                If first.Is_("THROW") AndAlso msg Is Nothing AndAlso Session.LastError IsNot Nothing Then Throw Session.LastError
                ' Any substitution arguments to RAISERROR are not applied to the message text,
                ' unlike SQL Server, which formats them into it.
                Throw New SqlError(If(first.Is_("THROW") AndAlso nums.Count > 0, nums(0), 50000), If(msg Is Nothing, "", msg.Value), sev)
            Case "EXEC", "EXECUTE" : ExecProc(toks)
            Case "SELECT"
                If AssignAt(toks, 1) OrElse (toks.Count > 4 AndAlso toks(1).Is_("TOP") AndAlso (AssignAt(toks, 3) OrElse AssignAt(toks, 5))) Then
                    SelectAssign(toks)
                Else
                    Run(toks)
                End If
            Case Else
                Run(toks)
        End Select
    End Sub

    ''' <summary>@var = at index i (a SELECT that fills variables).</summary>
    Private Shared Function AssignAt(toks As List(Of Token), i As Integer) As Boolean
        Return toks.Count > i + 1 AndAlso toks(i).Text.StartsWith("@") AndAlso Not toks(i).Text.StartsWith("@@") AndAlso toks(i + 1).Text = "="
    End Function

    Private Function GetVar(name As String) As Variable
        Dim v As Variable = Nothing
        If Not Vars.TryGetValue(name, v) Then Throw New SqlError(137, "Must declare the scalar variable """ & name & """.", 15)
        Return v
    End Function

    ''' <summary>DECLARE @a int [= x], @b nvarchar(10) ...; DECLARE @t TABLE (...)</summary>
    Private Sub Declare_(toks As List(Of Token))
        Dim i = 1
        While i < toks.Count
            Dim name = toks(i).Text
            i += 1
            If i < toks.Count AndAlso toks(i).Is_("AS") Then i += 1
            If i < toks.Count AndAlso toks(i).Is_("TABLE") Then
                Dim def As New List(Of Token) From {W("CREATE"), W("TABLE"), New Token(TokKind.Quoted, "[" & name & "]", name, True)}
                def.AddRange(toks.Skip(i + 1))
                TableVars.Add(name)
                Execute("drop table if exists """ & name.ToLowerInvariant() & """", Nothing, False)
                Run(def, True)
                Return
            End If
            If i < toks.Count AndAlso toks(i).Is_("CURSOR") Then Throw New SqlError(50000, "Cursors are not supported by the SQL Server stand-in.")
            Dim typeStart = i
            i += 1
            If i < toks.Count AndAlso toks(i).Text = "(" Then
                While i < toks.Count AndAlso toks(i).Text <> ")" : i += 1 : End While
                i += 1
            End If
            Dim v As New Variable With {.Name = name, .SqlType = String.Join("", toks.Skip(typeStart).Take(i - typeStart).Select(Function(x) x.Text))}
            Vars(name) = v
            If i < toks.Count AndAlso toks(i).Text = "=" Then
                Dim e = i + 1, d = 0
                While e < toks.Count AndAlso Not (d = 0 AndAlso toks(e).Text = ",")
                    If toks(e).Text = "(" Then d += 1
                    If toks(e).Text = ")" Then d -= 1
                    e += 1
                End While
                Params = New List(Of Variable)
                Assign(v, toks.Skip(i + 1).Take(e - i - 1).ToList())
                i = e
            End If
            If i < toks.Count AndAlso toks(i).Text = "," Then i += 1
        End While
    End Sub

    ''' <summary>Type tokens of a variable's declared type.</summary>
    Private Shared Function TypeToks(v As Variable) As List(Of Token)
        Return Lexer.Tokenize(v.SqlType)
    End Function

    Private Sub Assign(v As Variable, expr As List(Of Token))
        Dim toks As New List(Of Token) From {W("SELECT"), W("CAST"), O("("), O("(")}
        toks.AddRange(expr)
        toks.Add(O(")")) : toks.Add(W("AS")) : toks.AddRange(TypeToks(v)) : toks.Add(O(")"))
        Params = New List(Of Variable)
        v.Value = Scalar(toks)
    End Sub

    ''' <summary>SELECT @a = x, @b = y FROM ...: the last row's values go into the variables.</summary>
    Private Sub SelectAssign(toks As List(Of Token))
        Dim targets As New List(Of Variable)
        Dim q As New List(Of Token) From {toks(0)}
        Dim d = 0
        For i = 1 To toks.Count - 1
            Dim t = toks(i)
            If t.Text = "(" Then d += 1
            If t.Text = ")" Then d -= 1
            If d = 0 AndAlso AssignAt(toks, i) AndAlso (toks(i - 1).Text = "," OrElse toks(i - 1).Is_("SELECT", "DISTINCT") OrElse (i >= 2 AndAlso toks(i - 2).Is_("TOP")) OrElse (toks(i - 1).Text = ")" AndAlso toks(1).Is_("TOP"))) Then
                targets.Add(GetVar(t.Text))
                i += 1
                Continue For
            End If
            q.Add(t)
        Next
        Dim r = Rewriter.Rewrite(q, Me)
        Dim rows = Execute(r.Sql, Nothing, True)
        RowCount = If(rows Is Nothing, 0, rows.Count)
        If rows IsNot Nothing AndAlso rows.Count > 0 Then
            Dim last = rows(rows.Count - 1)
            For n = 0 To Math.Min(targets.Count, last.Length) - 1
                targets(n).Value = last(n)
            Next
        End If
    End Sub

    ''' <summary>EXEC proc args: a stored procedure stands in PostgreSQL as a function of the same name.</summary>
    Private Sub ExecProc(toks As List(Of Token))
        If toks.Count > 1 AndAlso toks(1).Text = "(" Then
            Dim inner = Scalar(New List(Of Token) From {W("SELECT")}.Concat(toks.Skip(1)).ToList())
            Dim sub_ As New Runner(Pg, Sink, Names, Session)
            sub_.RunBatch(CStr(inner))
            Return
        End If
        Dim p = 1
        ' For EXEC @rc = proc, @rc is only skipped over and is never given the procedure's return
        ' status, unlike SQL Server, which assigns it.
        If toks.Count > 3 AndAlso toks(1).Text.StartsWith("@") AndAlso toks(2).Text = "=" Then p = 3
        Dim nameEnd = p + 1
        While nameEnd + 1 < toks.Count AndAlso toks(nameEnd).Text = "." : nameEnd += 2 : End While
        Dim procName = toks(nameEnd - 1).Value.ToLowerInvariant()
        Dim q As New List(Of Token) From {W("SELECT"), O("*"), W("FROM"), New Token(TokKind.Quoted, "[" & procName & "]", procName, True), O("(")}
        Dim args = toks.Skip(nameEnd).ToList()
        ' OUTPUT and OUT markers are dropped, so no output parameter value is copied back into the
        ' caller's variable, unlike SQL Server.
        For i = 0 To args.Count - 1
            If args(i).Text.StartsWith("@") AndAlso i + 1 < args.Count AndAlso args(i + 1).Text = "=" Then
                q.Add(New Token(TokKind.Word, args(i).Text.Substring(1), args(i).Text.Substring(1), True)) : q.Add(O("=>")) : i += 1
            ElseIf args(i).Is_("OUTPUT", "OUT") Then
            Else
                q.Add(args(i))
            End If
        Next
        q.Add(O(")"))
        Params = New List(Of Variable) From {New Variable With {.Name = "@proc", .SqlType = "nvarchar", .Value = procName}}
        Dim found = Execute("select count(*), coalesce(bool_and(prorettype = 'void'::regtype), false) from pg_proc where proname = @p1", Nothing, True)
        If Convert.ToInt64(found(0)(0)) = 0 Then Throw New SqlError(2812, "Could not find stored procedure '" & toks(nameEnd - 1).Value & "'.")
        If CBool(found(0)(1)) Then
            ' a procedure that returns nothing: SELECT name(args)
            q.RemoveRange(1, 2)
            Run(q, True)
            Sink?.Done("OTHER", 0)
        Else
            Run(q)
        End If
    End Sub

#Region "Transactions"
    Public Sub BeginTran(Optional isolation As String = Nothing)
        If Session.TranCount = 0 Then
            Execute("begin" & If(isolation Is Nothing, "", " isolation level " & isolation), Nothing, False)
            Session.Savepoints.Clear()
            Sink?.TranChanged(True, False)
        End If
        Session.TranCount += 1
    End Sub

    Public Sub CommitTran()
        If Session.TranCount = 0 Then Throw New SqlError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        Session.TranCount -= 1
        If Session.TranCount = 0 Then
            Execute("commit", Nothing, False)
            Sink?.TranChanged(False, True)
        End If
    End Sub

    Public Sub RollbackTran()
        If Session.TranCount = 0 Then Throw New SqlError(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        Session.TranCount = 0
        Execute("rollback", Nothing, False)
        Sink?.TranChanged(False, False)
    End Sub
#End Region

#Region "Running SQL"
    ''' <summary>Rewrites and runs one statement; rows go to the sink.</summary>
    Private Sub Run(toks As List(Of Token), Optional quiet As Boolean = False)
        Params = New List(Of Variable)
        Dim r = Rewriter.Rewrite(toks, Me)
        Dim cols As List(Of TdsColumn) = Nothing
        Dim rows = Execute(r.Sql, r, True, cols)
        If r.IsDdl AndAlso Names IsNot Nothing Then Names.Record(Pg, r.Spellings)
        If cols IsNot Nothing AndAlso cols.Count > 0 Then
            RowCount = rows.Count
            If Not quiet Then Sink?.Result(cols, rows)
            If Not quiet Then Sink?.Done("SELECT", rows.Count)
        Else
            If Not quiet Then Sink?.Done(r.Kind, RowCount)
        End If
    End Sub

    Private Function Execute(sql As String, r As Rewritten, withParams As Boolean) As List(Of Object())
        Return Execute(sql, r, withParams, Nothing)
    End Function

    ''' <summary>Runs PostgreSQL SQL with the current placeholders; inside a transaction a failed
    ''' statement is undone alone (savepoint), as SQL Server keeps the transaction open.</summary>
    Private Function Execute(sql As String, r As Rewritten, withParams As Boolean, ByRef cols As List(Of TdsColumn)) As List(Of Object())
        Dim guard = Session.TranCount > 0 AndAlso withParams
        If guard Then Simple("savepoint ixl_stmt")
        Dim typeUnknown = True
        For attempt = 1 To 2
            Try
                Dim result = ExecuteOnce(sql, r, withParams, typeUnknown, cols)
                If guard Then Simple("release savepoint ixl_stmt")
                Return result
            Catch ex As PostgresException
                If guard Then Simple("rollback to savepoint ixl_stmt")
                If ex.SqlState = "42P18" AndAlso typeUnknown Then typeUnknown = False : Continue For
                Console.Error.WriteLine("PostgreSQL " & ex.SqlState & ": " & ex.MessageText & vbLf & "  in: " & sql)
                Throw New SqlError(MapError(ex.SqlState), ex.MessageText)
            End Try
        Next
        Return Nothing
    End Function

    Private Sub Simple(sql As String)
        Using c As New NpgsqlCommand(sql, Pg)
            c.ExecuteNonQuery()
        End Using
    End Sub

    Private Function ExecuteOnce(sql As String, r As Rewritten, withParams As Boolean, typeUnknown As Boolean, ByRef cols As List(Of TdsColumn)) As List(Of Object())
        Using c As New NpgsqlCommand(sql, Pg)
            c.CommandTimeout = 0
            If withParams Then
                For n = 0 To Params.Count - 1
                    c.Parameters.Add(ToParam("p" & (n + 1), Params(n), typeUnknown))
                Next
            End If
            Using rd = c.ExecuteReader()
                Dim rows As New List(Of Object())
                If rd.FieldCount = 0 Then
                    RowCount = Math.Max(rd.RecordsAffected, 0)
                    cols = Nothing
                    Return rows
                End If
                While rd.Read()
                    Dim vals(rd.FieldCount - 1) As Object
                    For k = 0 To rd.FieldCount - 1
                        Try
                            vals(k) = rd.GetValue(k)
                        Catch ex As InvalidCastException
                            vals(k) = rd.GetProviderSpecificValue(k).ToString()
                        End Try
                    Next
                    rows.Add(vals)
                End While
                Dim schema = rd.GetColumnSchema()
                cols = New List(Of TdsColumn)
                For k = 0 To rd.FieldCount - 1
                    Dim kk = k
                    Dim fromTable = schema(k).TableOID <> 0
                    Dim t = rd.GetFieldType(k)
                    If rows.Count > 0 AndAlso rows(0)(k) IsNot Nothing AndAlso rows(0)(k) IsNot DBNull.Value AndAlso t IsNot rows(0)(k).GetType() AndAlso TypeOf rows(0)(k) Is String Then t = GetType(String)
                    cols.Add(TdsColumn.Choose(ColumnName(rd.GetName(k), r), t, rows.Select(Function(x) x(kk)), Not fromTable))
                Next
                Return rows
            End Using
        End Using
    End Function

    ''' <summary>The result column spelt as the query (or the schema) spells it.</summary>
    Private Function ColumnName(pgName As String, r As Rewritten) As String
        If pgName = "?column?" Then Return ""
        Dim s As String = Nothing
        If r IsNot Nothing AndAlso r.Spellings.TryGetValue(pgName, s) Then Return s
        If Names IsNot Nothing AndAlso Names.TryGet(pgName, s) Then Return s
        If r IsNot Nothing AndAlso r.FuncNames.Contains(pgName) OrElse pgName.StartsWith("ixl_") Then Return ""
        If {"case", "coalesce", "count", "sum", "max", "min", "avg", "cast", "numeric", "int4", "text", "bool", "varchar", "timestamp"}.Contains(pgName) Then Return ""
        Return pgName
    End Function

    Private Shared Function ToParam(name As String, v As Variable, typeUnknown As Boolean) As NpgsqlParameter
        Dim p As New NpgsqlParameter(name, If(v.Value, DBNull.Value))
        Dim t = Regex.Match(v.SqlType.ToLowerInvariant(), "^[a-z0-9_]+").Value
        Select Case t
            Case "int", "integer" : p.NpgsqlDbType = NpgsqlDbType.Integer
            Case "bigint" : p.NpgsqlDbType = NpgsqlDbType.Bigint
            Case "smallint", "tinyint" : p.NpgsqlDbType = NpgsqlDbType.Smallint
            Case "bit" : p.NpgsqlDbType = NpgsqlDbType.Boolean
            Case "decimal", "numeric", "money", "smallmoney", "dec" : p.NpgsqlDbType = NpgsqlDbType.Numeric
            Case "float" : p.NpgsqlDbType = NpgsqlDbType.Double
            Case "real" : p.NpgsqlDbType = NpgsqlDbType.Real
            Case "datetime", "smalldatetime", "datetime2", "date", "datetimeoffset" : p.NpgsqlDbType = NpgsqlDbType.Timestamp
            Case "time" : p.NpgsqlDbType = NpgsqlDbType.Interval
            Case "uniqueidentifier" : p.NpgsqlDbType = NpgsqlDbType.Uuid
            Case "varbinary", "binary", "image" : p.NpgsqlDbType = NpgsqlDbType.Bytea
            Case Else
                ' Text goes untyped, so PostgreSQL reads it as the column or operator needs (as SQL Server converts).
                p.NpgsqlDbType = If(typeUnknown, NpgsqlDbType.Unknown, NpgsqlDbType.Text)
                If v.Value IsNot Nothing AndAlso v.Value IsNot DBNull.Value Then p.Value = TdsColumn.ToText(v.Value)
        End Select
        If p.Value IsNot DBNull.Value AndAlso p.NpgsqlDbType = NpgsqlDbType.Timestamp AndAlso TypeOf p.Value Is String Then p.Value = CDate(p.Value)
        Return p
    End Function

    Private Shared Function MapError(state As String) As Integer
        Select Case state
            Case "23505" : Return 2627
            Case "23503" : Return 547
            Case "23502" : Return 515
            Case "42P01" : Return 208
            Case "42703" : Return 207
            Case "42601" : Return 102
            Case "22012" : Return 8134
            Case "40P01" : Return 1205
            Case "22001" : Return 8152
            Case "22018" : Return 245
            Case Else : Return 50000
        End Select
    End Function
#End Region

End Class

''' <summary>What outlives a batch on one connection.</summary>
Public Class SessionState
    Public TranCount As Integer
    Public Savepoints As New HashSet(Of String)
    Public LastError As SqlError
End Class
