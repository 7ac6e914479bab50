' Stand-in for SQL Server's T-SQL dialect: rewrites one T-SQL statement into PostgreSQL SQL for
' the SQL Server stand-in (bracketed names, table hints, TOP, convert/cast types, date functions,
' #temp and @table names, T-SQL DDL types and IDENTITY, UPDATE/DELETE with FROM ...).
Imports System.Text
Imports System.Text.RegularExpressions

Public Interface IRewriteContext
    ''' <summary>Placeholder (@pN) that stands for a scalar variable or parameter.</summary>
    Function VarRef(name As String) As String
    Function IsTableVar(name As String) As Boolean
    ''' <summary>SQL for @@ROWCOUNT, @@TRANCOUNT ...</summary>
    Function SysVar(name As String) As String
End Interface

Public Class Rewritten
    Public Sql As String
    Public Kind As String = "OTHER"
    Public IsDdl As Boolean
    Public Spellings As New Dictionary(Of String, String)
    Public FuncNames As New HashSet(Of String)
End Class

Public Class Rewriter
    Private ReadOnly Tl As List(Of Token)
    Private ReadOnly Ctx As IRewriteContext
    Private ReadOnly Res As New Rewritten
    Private Ddl As Boolean
    ' Text literals that are a CASE's branch, with the CASE's other branches (see MarkCaseLiterals).
    Private ReadOnly Deferred As New Dictionary(Of Integer, List(Of Integer()))

    Private Shared ReadOnly Hints As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "NOLOCK", "READUNCOMMITTED", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "NOWAIT", "READPAST", "TABLOCK", "TABLOCKX",
        "PAGLOCK", "XLOCK", "INDEX", "FORCESEEK", "NOEXPAND", "SERIALIZABLE", "REPEATABLEREAD", "READCOMMITTED", "READCOMMITTEDLOCK"}
    ' Words PostgreSQL reserves, or takes as a column alias only after AS (YEAR(Datum) Year), that
    ' SQL Server code may use as plain names: they go quoted.
    Private Shared ReadOnly PgOnlyReserved As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "year", "month", "day", "hour", "minute", "second", "filter", "without",
        "limit", "offset", "window", "returning", "analyse", "analyze", "array", "both", "leading", "trailing", "placing",
        "variadic", "lateral", "symmetric", "asymmetric", "only", "do", "verbose", "freeze", "ilike", "similar", "notnull",
        "concurrently", "overlaps", "binary", "collation", "localtime", "current_catalog", "deferrable", "initially", "tablesample"}
    Private Shared ReadOnly PgReserved As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "all", "and", "any", "as", "asc", "authorization", "case", "cast", "check", "collate", "column", "constraint", "create", "cross",
        "current_date", "current_time", "current_timestamp", "current_user", "default", "desc", "distinct", "else", "end", "except",
        "false", "fetch", "for", "foreign", "from", "full", "grant", "group", "having", "in", "inner", "intersect", "into", "is",
        "isnull", "join", "left", "like", "natural", "not", "null", "on", "or", "order", "outer", "primary", "references", "right",
        "select", "session_user", "some", "table", "then", "to", "true", "union", "unique", "user", "using", "when", "where", "with"}
    ' Functions the stand-in installs in schema dbo (some are keywords in PostgreSQL, so they go qualified).
    Private Shared ReadOnly OwnFunctions As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "isnull", "getdate", "getutcdate", "sysdatetime", "len", "year", "month", "day", "datefromparts", "eomonth", "charindex",
        "replicate", "space", "str", "isnumeric", "newid", "scope_identity", "object_id", "columnproperty", "datalength", "square"}

    Private Shared ReadOnly NotFunctions As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "WITH", "IN", "AS", "ON", "AND", "OR", "NOT", "EXISTS", "VALUES", "INTO", "FROM", "WHERE", "SELECT", "JOIN", "THEN", "ELSE",
        "WHEN", "OVER", "UNION", "ALL", "ANY", "SOME", "BY", "CASE", "IS", "LIKE", "BETWEEN", "TABLE", "KEY", "REFERENCES", "DEFAULT",
        "CHECK", "INCLUDE", "TOP", "SET", "UPDATE", "INSERT", "DELETE", "USING", "OUTPUT", "RETURNS", "PERCENT", "APPLY", "TIES"}

    Private Sub New(toks As List(Of Token), ctx As IRewriteContext)
        Tl = toks : Me.Ctx = ctx
    End Sub

    Public Shared Function Rewrite(toks As List(Of Token), ctx As IRewriteContext) As Rewritten
        Dim r As New Rewriter(toks, ctx)
        r.UnionOrder()
        r.Res.Sql = r.Statement()
        Return r.Res
    End Function

#Region "Helpers"
    Private Function Tok(i As Integer) As Token
        If i >= 0 AndAlso i < Tl.Count Then Return Tl(i)
        Return New Token(TokKind.Op, "", "", False)
    End Function

    ''' <summary>Index of the ")" that closes the "(" at i.</summary>
    Private Function Match(i As Integer) As Integer
        Dim d = 0
        For j = i To Tl.Count - 1
            If Tl(j).Kind = TokKind.Op Then
                If Tl(j).Text = "(" Then d += 1
                If Tl(j).Text = ")" Then d -= 1 : If d = 0 Then Return j
            End If
        Next
        Return Tl.Count - 1
    End Function

    ''' <summary>Splits [a, b) at top-level commas (or at the given word).</summary>
    Private Function Split(a As Integer, b As Integer, Optional sep As String = ",") As List(Of Integer())
        Dim parts As New List(Of Integer())
        Dim d = 0, s = a
        For j = a To b - 1
            If Tl(j).Kind = TokKind.Op AndAlso Tl(j).Text = "(" Then d += 1
            If Tl(j).Kind = TokKind.Op AndAlso Tl(j).Text = ")" Then d -= 1
            If d = 0 AndAlso Tl(j).Is_(sep) Then parts.Add({s, j}) : s = j + 1
        Next
        parts.Add({s, b})
        Return parts
    End Function

    Private Function FindTop(a As Integer, b As Integer, ParamArray words() As String) As Integer
        Dim d = 0
        For j = a To b - 1
            If Tl(j).Kind = TokKind.Op AndAlso Tl(j).Text = "(" Then d += 1
            If Tl(j).Kind = TokKind.Op AndAlso Tl(j).Text = ")" Then d -= 1
            If d = 0 AndAlso Tl(j).Kind = TokKind.Word AndAlso Tl(j).Is_(words) Then Return j
        Next
        Return -1
    End Function

    Public Function Ident(name As String, Optional quoted As Boolean = False) As String
        Dim lower = Fit(name.ToLowerInvariant())
        If Not lower.StartsWith("@") AndAlso Not lower.StartsWith("#") AndAlso Not Res.Spellings.ContainsKey(lower) Then Res.Spellings(lower) = name
        If Regex.IsMatch(lower, "^[a-z_][a-z0-9_]*$") AndAlso Not PgOnlyReserved.Contains(lower) AndAlso Not (quoted AndAlso PgReserved.Contains(lower)) Then Return lower
        Return """" & lower.Replace("""", """""") & """"
    End Function

    ''' <summary>
    ''' A name longer than PostgreSQL keeps (63 bytes; SQL Server keeps 128): its first 50 characters
    ''' and a hash of the whole, so that two long names that start alike stay apart.
    ''' </summary>
    Private Shared Function Fit(lower As String) As String
        If Encoding.UTF8.GetByteCount(lower) <= 63 OrElse lower.StartsWith("@") Then Return lower
        Using h = Security.Cryptography.MD5.Create()
            Dim b = h.ComputeHash(Encoding.UTF8.GetBytes(lower))
            Return lower.Substring(0, 50) & "_" & BitConverter.ToString(b, 0, 6).Replace("-", "").ToLowerInvariant()
        End Using
    End Function

    Private Shared Function IsTemp(t As Token) As Boolean
        Return t.Kind = TokKind.Word AndAlso t.Text.StartsWith("#")
    End Function

    Private Shared Function CharType(name As String) As Boolean
        Return {"char", "nchar", "varchar", "nvarchar", "text", "ntext", "sysname", "xml"}.Contains(name.ToLowerInvariant())
    End Function

    Private Shared Function DateType(name As String) As Boolean
        Return {"datetime", "smalldatetime", "datetime2", "date", "datetimeoffset"}.Contains(name.ToLowerInvariant())
    End Function
#End Region

#Region "Types"
    ''' <summary>PostgreSQL type for a T-SQL type; table columns keep text case-insensitive (citext).</summary>
    Public Shared Function PgType(name As String, args As String, inTable As Boolean) As String
        Dim a = If(args, "").Trim()
        Select Case name.ToLowerInvariant()
            Case "int", "integer" : Return "integer"
            Case "bigint" : Return "bigint"
            ' tinyint becomes smallint, so values below 0 or above 255 are stored here, where SQL
            ' Server's tinyint rejects them.
            Case "smallint", "tinyint" : Return "smallint"
            Case "bit" : Return "boolean"
            Case "decimal", "numeric", "dec" : Return If(a = "", "numeric(18,0)", "numeric(" & a & ")")
            Case "money" : Return "numeric(19,4)"
            Case "smallmoney" : Return "numeric(10,4)"
            ' The (n) of float is ignored, so float(24) and smaller stay double precision here,
            ' where SQL Server makes them real.
            Case "float" : Return "double precision"
            Case "real" : Return "real"
            Case "datetime", "smalldatetime" : Return "timestamp(3)"
            ' datetimeoffset becomes timestamp without time zone, so the offset is lost, unlike
            ' SQL Server.
            Case "datetime2", "datetimeoffset" : Return "timestamp"
            Case "date" : Return "date"
            Case "time" : Return "time"
            Case "char", "nchar", "varchar", "nvarchar"
                ' Table columns of any character type become citext, with no length limit and no
                ' blank padding for char(n), unlike SQL Server.
                If inTable Then Return "citext"
                ' With no length, a character type outside a table column is unbounded text here,
                ' where SQL Server takes 30 characters in CAST and CONVERT and 1 elsewhere.
                If a = "" OrElse a.ToLowerInvariant() = "max" Then Return "text"
                Return If(name.ToLowerInvariant().EndsWith("varchar"), "varchar(", "char(") & a & ")"
            ' sql_variant and xml become plain text, so the value's own base type and SQL Server's
            ' check that xml is well formed are lost.
            Case "text", "ntext", "sysname", "xml", "sql_variant" : Return If(inTable, "citext", "text")
            Case "uniqueidentifier" : Return "uuid"
            ' timestamp and rowversion become a plain bytea column that nothing fills, unlike SQL
            ' Server, which sets a new value on every insert and update.
            Case "varbinary", "binary", "image", "timestamp", "rowversion" : Return "bytea"
            Case Else : Return name.ToLowerInvariant()
        End Select
    End Function

    ''' <summary>Type tokens [a, b) (name and optional (args)) as PostgreSQL text.</summary>
    Private Function TypeAt(a As Integer, b As Integer, inTable As Boolean) As String
        Dim args As String = ""
        If b > a + 1 AndAlso Tok(a + 1).Text = "(" Then
            args = String.Join("", Tl.GetRange(a + 2, Match(a + 1) - a - 2).Select(Function(x) x.Text))
        End If
        Return PgType(Tok(a).Value, args, inTable)
    End Function
#End Region

#Region "Statements"
    Private Function Statement() As String
        Dim first = Tok(0).Upper
        Select Case first
            Case "SELECT", "WITH" : Res.Kind = "SELECT" : Return Range(0, Tl.Count)
            Case "INSERT"
                Res.Kind = "INSERT"
                If Tok(1).Is_("INTO") Then Return Range(0, Tl.Count)
                Return "insert into " & Range(1, Tl.Count)
            Case "DELETE" : Res.Kind = "DELETE" : Return DeleteStmt()
            Case "UPDATE" : Res.Kind = "UPDATE" : Return UpdateStmt()
            Case "CREATE", "ALTER"
                Res.IsDdl = True : Ddl = True
                If Tok(1).Is_("TABLE") Then Return If(first = "CREATE", CreateTable(2, IsTemp(Tok(2))), AlterTable())
                If Tok(1).Is_("TRIGGER") Then Return CreateTrigger()
                If FindTop(1, Math.Min(Tl.Count, 5), "INDEX") > 0 Then Return CreateIndex()
                Return Range(0, Tl.Count)
            Case "DROP", "TRUNCATE"
                Res.IsDdl = True
                Return Range(0, Tl.Count)
            Case Else : Return Range(0, Tl.Count)
        End Select
    End Function

    ''' <summary>CREATE TABLE name (...) from index a (the name); also DECLARE @t TABLE (...).</summary>
    Public Function CreateTable(a As Integer, temp As Boolean) As String
        Ddl = True
        Dim p = a
        While p < Tl.Count AndAlso Tok(p).Text <> "(" : p += 1 : End While
        Dim name = Range(a, p)
        Dim e = Match(p)
        Dim defs As New List(Of String)
        For Each part In Split(p + 1, e)
            Dim d = ColumnOrConstraint(part(0), part(1))
            If d <> "" Then defs.Add(d)
        Next
        Return "create " & If(temp, "temp ", "") & "table " & name & " (" & String.Join(", ", defs) & ")"
    End Function

    ''' <summary>
    ''' CREATE TRIGGER name ON table AFTER|FOR event AS body: a PostgreSQL statement trigger whose
    ''' transition tables are named inserted and deleted, running the body as a PL/pgSQL function.
    ''' RAISERROR raises its message and ROLLBACK SQL Server's own: either undoes the statement.
    ''' </summary>
    Private Function CreateTrigger() As String
        Dim onAt = FindTop(2, Tl.Count, "ON"), asAt = FindTop(2, Tl.Count, "AS")
        Dim name = Range(2, onAt), ev = Tok(asAt - 1).Text.ToLowerInvariant()
        Dim body = String.Concat(New BatchParser(Tl.GetRange(asAt + 1, Tl.Count - asAt - 1)).ParseAll().Select(AddressOf PlPgSql))
        ' Only the event just before AS is used and every trigger runs after the statement: AFTER
        ' INSERT, UPDATE fires here only on update, and INSTEAD OF acts as AFTER, unlike SQL
        ' Server.
        Return "create or replace function " & name & "() returns trigger language plpgsql as $ixl$ begin " & body & "return null; end $ixl$; " &
               "create or replace trigger " & Ident(Tok(onAt - 1).Value) & " after " & ev & " on " & Range(onAt + 1, asAt - 2) & " referencing" &
               If(ev = "delete", "", " new table as inserted") & If(ev = "insert", "", " old table as deleted") & " for each statement execute function " & name & "()"
    End Function

    ''' <summary>A trigger's statement (BEGIN..END, IF/ELSE, RAISERROR, ROLLBACK, RETURN, SET or DML) in PL/pgSQL.</summary>
    Private Shared Function PlPgSql(s As Stmt) As String
        If s Is Nothing Then Return ""
        If s.Kind = "BLOCK" Then Return String.Concat(s.Items.Select(AddressOf PlPgSql))
        If s.Kind = "IF" Then Return "if " & Rewrite(s.Cond, Nothing).Sql & " then " & PlPgSql(s.A) & " else " & PlPgSql(s.B) & " end if; "
        Select Case s.Toks(0).Upper
            ' RAISERROR always aborts, with its first string literal as the message; its arguments
            ' and severity are ignored, where SQL Server lets a severity under 11 pass as a
            ' message.
            Case "RAISERROR" : Return "raise exception '%', '" & s.Toks.First(Function(t) t.Kind = TokKind.Str).Value.Replace("'", "''") & "'; "
            Case "ROLLBACK" : Return "raise exception 'The transaction ended in the trigger. The batch has been aborted.'; "
            Case "RETURN" : Return "return null; "
            ' SET statements inside a trigger are dropped and take no effect.
            Case "SET" : Return ""
            Case Else : Return Rewrite(s.Toks, Nothing).Sql & "; "
        End Select
    End Function

    Private Function ColumnOrConstraint(a As Integer, b As Integer) As String
        If a >= b Then Return ""
        If Tok(a).Is_("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX") AndAlso Tok(a).Kind = TokKind.Word Then
            ' An inline INDEX clause is dropped, so the table gets no such index, unlike SQL
            ' Server.
            If Tok(a).Is_("INDEX") Then Return ""
            Return Range(a, b)
        End If
        ' A computed column (name AS expr) is left out of the table altogether, where SQL Server
        ' keeps it.
        If Tok(a + 1).Is_("AS") Then Return "" ' computed column
        Dim sb As New StringBuilder(Ident(Tok(a).Value, Tok(a).Kind = TokKind.Quoted))
        Dim k = a + 2
        If Tok(k).Text = "(" Then k = Match(k) + 1
        sb.Append(" ").Append(TypeAt(a + 1, k, True))
        While k < b
            Dim t = Tok(k)
            If t.Is_("IDENTITY") Then
                Dim seed = "1", inc = "1"
                If Tok(k + 1).Text = "(" Then
                    Dim m = Match(k + 1)
                    Dim args = Split(k + 2, m)
                    seed = Range(args(0)(0), args(0)(1))
                    If args.Count > 1 Then inc = Range(args(1)(0), args(1)(1))
                    k = m
                End If
                ' generated by default accepts explicit values in any insert, where SQL Server
                ' rejects them unless IDENTITY_INSERT is ON.
                sb.Append(" generated by default as identity (start with " & seed & " increment by " & inc & ")")
            ElseIf t.Is_("DEFAULT") Then
                Dim e = k + 1
                If Tok(e).Text = "(" Then e = Match(e) Else If Tok(e + 1).Text = "(" Then e = Match(e + 1)
                sb.Append(" default " & Range(k + 1, e + 1))
                k = e
            ElseIf t.Is_("CONSTRAINT", "COLLATE") Then
                ' A column's COLLATE name is skipped, so the column compares as citext does,
                ' case-insensitively, even where the SQL Server collation is case-sensitive.
                k += 1
            ElseIf t.Is_("ROWGUIDCOL", "SPARSE", "CLUSTERED", "NONCLUSTERED", "FILESTREAM") Then
            ElseIf t.Is_("PRIMARY", "UNIQUE") AndAlso Tok(k + 1 + If(Tok(k + 1).Is_("KEY"), 1, 0) + If(Tok(k + 1 + If(Tok(k + 1).Is_("KEY"), 1, 0)).Is_("CLUSTERED", "NONCLUSTERED"), 1, 0)).Text = "(" Then
                ' UNIQUE NONCLUSTERED (col) written on a column: PostgreSQL takes the list as a table constraint
                Dim o = k + 1
                While Tok(o).Text <> "(" : o += 1 : End While
                sb.Append(", " & If(t.Is_("PRIMARY"), "primary key ", "unique ") & Range(o, Match(o) + 1))
                k = Match(o)
            ElseIf t.Is_("REFERENCES", "CHECK") Then
                sb.Append(" " & Range(k, b)) : Exit While
            Else
                sb.Append(" " & Range(k, k + 1))
            End If
            k += 1
        End While
        Return sb.ToString()
    End Function

    Private Function AlterTable() As String
        Dim addAt = FindTop(2, Tl.Count, "ADD")
        ' ADD CONSTRAINT name DEFAULT (x) FOR col, as SQL Server's scripts write defaults
        Dim forAt = FindTop(2, Tl.Count, "FOR")
        Dim defAt = FindTop(2, Tl.Count, "DEFAULT")
        If addAt > 0 AndAlso defAt > addAt AndAlso forAt > defAt Then
            ' The default constraint's name is not kept, so it cannot later be dropped by that
            ' name as in SQL Server.
            Return "alter table " & Range(2, addAt) & " alter column " & Range(forAt + 1, forAt + 2) & " set default " & Range(defAt + 1, forAt)
        End If
        ' WITH CHECK / NOCHECK before ADD, and CHECK CONSTRAINT x (switching a constraint on) need nothing
        If Tok(FindTop(2, Tl.Count, "WITH") + 1).Is_("CHECK", "NOCHECK") Then
            Dim w = FindTop(2, Tl.Count, "WITH")
            ' WITH NOCHECK is dropped, so PostgreSQL checks the existing rows against the new
            ' constraint, which SQL Server skips.
            Tl.RemoveRange(w, 2)
            addAt = FindTop(2, Tl.Count, "ADD")
        End If
        ' NOCHECK CONSTRAINT does nothing here, so the constraint stays enforced, where SQL Server
        ' switches it off.
        If FindTop(2, Tl.Count, "CHECK", "NOCHECK") > 0 AndAlso Tok(FindTop(2, Tl.Count, "CHECK", "NOCHECK") + 1).Is_("CONSTRAINT") AndAlso addAt < 0 Then Return "select 1 where false"
        Dim alterAt = FindTop(3, Tl.Count, "ALTER")
        If addAt > 0 AndAlso Not Tok(addAt + 1).Is_("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "DEFAULT") Then
            Dim cols = Split(addAt + 1, Tl.Count).Select(Function(p) "add column " & ColumnOrConstraint(p(0), p(1)))
            Return "alter table " & Range(2, addAt) & " " & String.Join(", ", cols)
        End If
        If alterAt > 0 AndAlso Tok(alterAt + 1).Is_("COLUMN") Then
            Dim col = Range(alterAt + 2, alterAt + 3)
            Dim e = alterAt + 4
            If Tok(e).Text = "(" Then e = Match(e) + 1
            Dim s = "alter table " & Range(2, alterAt) & " alter column " & col & " type " & TypeAt(alterAt + 3, e, True)
            If Tok(e).Is_("NOT") Then s &= ", alter column " & col & " set not null"
            If Tok(e).Is_("NULL") Then s &= ", alter column " & col & " drop not null"
            Return s
        End If
        Return Range(0, Tl.Count)
    End Function

    Private Function CreateIndex() As String
        Dim ix = FindTop(1, Tl.Count, "INDEX")
        Dim onAt = FindTop(ix, Tl.Count, "ON")
        Dim open = onAt + 1
        While open < Tl.Count AndAlso Tok(open).Text <> "(" : open += 1 : End While
        Dim close = Match(open)
        Dim unique = FindTop(1, ix, "UNIQUE") > 0
        Dim table = Range(onAt + 1, open)
        Dim name = Ident(table.Replace("dbo.", "").Trim(""""c) & "_" & Tok(ix + 1).Value, True)
        Dim s = "create " & If(unique, "unique ", "") & "index " & name & " on " & table & " " & Range(open, close + 1)
        ' Anything after the column list other than INCLUDE, a filtering WHERE among it, is left
        ' out, so a filtered unique index here holds for every row, unlike SQL Server.
        Dim inc = FindTop(close, Tl.Count, "INCLUDE")
        If inc > 0 Then s &= " include " & Range(inc + 1, Match(inc + 1) + 1)
        Return s
    End Function

    ''' <summary>The real table that a target name (table or alias) stands for in the FROM list [a, b).</summary>
    Private Function TargetTable(target As Token, a As Integer, b As Integer) As String
        For j = a To b - 1
            Dim k = j + 1
            If Tok(k).Is_("AS") Then k += 1
            If k < b AndAlso (Tl(j).Kind = TokKind.Word OrElse Tl(j).Kind = TokKind.Quoted) AndAlso (Tok(k).Kind = TokKind.Word OrElse Tok(k).Kind = TokKind.Quoted) _
               AndAlso String.Equals(Tok(k).Value, target.Value, StringComparison.OrdinalIgnoreCase) AndAlso Not Tl(j).Is_("ON", "JOIN", "FROM", "AND", "OR", "=") _
               AndAlso Tok(k + 1).Text <> "." Then
                Return Range(j, j + 1)
            End If
        Next
        Return Range(Tl.IndexOf(target), Tl.IndexOf(target) + 1)
    End Function

    Private Function DeleteStmt() As String
        Dim t0 = If(Tok(1).Is_("FROM"), 2, 1)
        ' The TOP of a DELETE is skipped, so every matching row goes, not only the first n as in
        ' SQL Server.
        If Tok(t0).Is_("TOP") Then t0 = If(Tok(t0 + 1).Text = "(", Match(t0 + 1) + 1, t0 + 2)
        Dim from2 = FindTop(t0 + 1, Tl.Count, "FROM")
        If from2 < 0 Then Return "delete from " & Range(t0, Tl.Count)
        ' DELETE x FROM t x JOIN ... WHERE ...: the rows that the join finds go by their ctid.
        Dim target = Tok(t0)
        Dim endName = t0 + 1
        While Tok(endName).Text = "." : endName += 2 : End While
        target = Tok(endName - 1)
        Return "delete from " & TargetTable(target, from2 + 1, Tl.Count) & " where ctid in (select " & Ident(target.Value, True) & ".ctid " & Range(from2, Tl.Count) & ")"
    End Function

    Private Function UpdateStmt() As String
        Dim setAt = FindTop(1, Tl.Count, "SET")
        If setAt < 0 Then Return Range(0, Tl.Count)
        Dim t0 = 1
        ' The TOP of an UPDATE is skipped likewise, so every matching row changes.
        If Tok(1).Is_("TOP") Then t0 = If(Tok(2).Text = "(", Match(2) + 1, 3)
        Dim fromAt = FindTop(setAt + 1, Tl.Count, "FROM")
        Dim whereAt = FindTop(setAt + 1, Tl.Count, "WHERE")
        Dim setEnd = If(fromAt > 0, fromAt, If(whereAt > 0, whereAt, Tl.Count))
        Dim cols As New List(Of String), exprs As New List(Of String), lone As New List(Of Boolean)
        For Each p In Split(setAt + 1, setEnd)
            Dim eq = p(0)
            While eq < p(1) AndAlso Tok(eq).Text <> "=" AndAlso Tok(eq).Text <> "+=" AndAlso Tok(eq).Text <> "-=" : eq += 1 : End While
            cols.Add(Range(eq - 1, eq))
            lone.Add(p(1) = eq + 2 AndAlso Tok(eq).Text = "=" AndAlso (Tok(eq + 1).Kind = TokKind.Str OrElse Tok(eq + 1).Is_("NULL")))
            ' SET a += x is SET a = a + x
            exprs.Add(If(Tok(eq).Text.Length = 2, cols.Last() & " " & Tok(eq).Text.Substring(0, 1) & " ", "") & Range(eq + 1, p(1)))
        Next
        ' UPDATE t SET ... FROM others WHERE ...: a FROM that doesn't name t (only inside a subquery) is joined to t
        ' by the WHERE, on SQL Server as in PostgreSQL's own form.
        Dim named = False, d = 0
        For j = fromAt + 1 To If(whereAt > fromAt, whereAt, Tl.Count) - 1
            d += If(Tl(j).Text = "(", 1, If(Tl(j).Text = ")", -1, 0))
            named = named OrElse (d = 0 AndAlso Tl(j).Kind <> TokKind.Str AndAlso String.Equals(Tl(j).Value, Tok(setAt - 1).Value, StringComparison.OrdinalIgnoreCase))
        Next
        If fromAt < 0 OrElse Not named Then
            Return "update " & Range(t0, setAt) & " set " & String.Join(", ", cols.Select(Function(c, n) c & " = " & exprs(n))) & " " & Range(setEnd, Tl.Count)
        End If
        ' UPDATE x SET ... FROM t x JOIN ... WHERE ...: the new values are worked out by the join, row by ctid.
        Dim target = Tok(setAt - 1)
        ' A lone string or NULL stays in the outer SET: the inner select would type it as text.
        Dim sel = String.Concat(exprs.Select(Function(e, n) If(lone(n), "", ", (" & e & ") as ixl_c" & n)))
        Return "update " & TargetTable(target, fromAt + 1, Tl.Count) & " as ixl_u set " & String.Join(", ", cols.Select(Function(c, n) c & " = " & If(lone(n), exprs(n), "ixl_q.ixl_c" & n))) &
               " from (select " & Ident(target.Value, True) & ".ctid as ixl_ctid" & sel & " " & Range(fromAt, Tl.Count) & ") ixl_q where ixl_u.ctid = ixl_q.ixl_ctid"
    End Function

    ''' <summary>
    ''' SQL Server sorts a UNION (EXCEPT, INTERSECT) by an ORDER BY item that is an expression of the
    ''' first SELECT's list (ORDER BY t.Nazev for "t.Nazev as Skupina"); PostgreSQL takes only output
    ''' names and positions there, so such an item becomes that column's position.
    ''' </summary>
    Private Sub UnionOrder()
        Dim Key = Function(a As Integer, b As Integer) String.Join(" ", Tl.GetRange(a, b - a).Select(Function(t) If(t.Kind = TokKind.Str, "'", "") & t.Value.ToLowerInvariant()))
        Dim o = 0
        While o < Tl.Count - 1
            If Not (Tl(o).Is_("ORDER") AndAlso Tl(o + 1).Is_("BY")) Then o += 1 : Continue While
            ' the query that the ORDER BY ends: from the "(" that holds it (or the start) to its ")" (or the end)
            Dim s = o, d = 0
            While s > 0 AndAlso Not (Tl(s - 1).Text = "(" AndAlso d = 0)
                s -= 1
                If Tl(s).Text = ")" Then d += 1
                If Tl(s).Text = "(" Then d -= 1
            End While
            Dim e = o + 2
            d = 0
            While e < Tl.Count AndAlso Not (Tl(e).Text = ")" AndAlso d = 0)
                If Tl(e).Text = "(" Then d += 1
                If Tl(e).Text = ")" Then d -= 1
                e += 1
            End While
            Dim u = FindTop(s, o, "UNION", "EXCEPT", "INTERSECT")
            Dim sel = If(u < 0, -1, FindTop(s, u, "SELECT"))
            If sel < 0 Then o += 2 : Continue While
            Dim k = sel + 1
            If Tok(k).Is_("DISTINCT", "ALL") Then k += 1
            If Tok(k).Is_("TOP") Then k = If(Tok(k + 1).Text = "(", Match(k + 1) + 1, k + 2)
            If Tok(k).Is_("PERCENT") Then k += 1
            If Tok(k).Is_("WITH") AndAlso Tok(k + 1).Is_("TIES") Then k += 2
            Dim fromAt = FindTop(k, u, "FROM", "INTO")
            ' the first SELECT's expressions, without their aliases (AS x, or a name after the expression)
            Dim exprs = Split(k, If(fromAt < 0, u, fromAt)).Select(Function(p)
                                                                       Dim b = p(1)
                                                                       If b - p(0) > 2 AndAlso Tok(b - 2).Is_("AS") Then
                                                                           b -= 2
                                                                       ElseIf b - p(0) > 1 AndAlso (Tok(b - 1).Kind = TokKind.Quoted OrElse (Tok(b - 1).Kind = TokKind.Word AndAlso Not Tok(b - 1).Is_("END", "NULL"))) AndAlso
                                                                              (Tok(b - 2).Kind <> TokKind.Op OrElse Tok(b - 2).Text = ")") Then
                                                                           b -= 1
                                                                       End If
                                                                       Return Key(p(0), b)
                                                                   End Function).ToList()
            Dim stopAt = FindTop(o + 2, e, "OFFSET", "FOR", "OPTION")
            Dim items = Split(o + 2, If(stopAt < 0, e, stopAt))
            For n = items.Count - 1 To 0 Step -1
                Dim a = items(n)(0), b = items(n)(1)
                If b > a AndAlso Tok(b - 1).Is_("ASC", "DESC") Then b -= 1
                If b <= a OrElse (b - a = 1 AndAlso Tl(a).Kind = TokKind.Num) Then Continue For
                Dim col = exprs.IndexOf(Key(a, b))
                If col < 0 Then Continue For
                Tl.RemoveRange(a, b - a)
                Tl.Insert(a, New Token(TokKind.Num, CStr(col + 1), CStr(col + 1), True))
            Next
            o += 2
        End While
    End Sub
#End Region

#Region "Expressions"
    ''' <summary>
    ''' SQL Server gives a CASE the type of its branches and converts a text literal branch only
    ''' when it is reached; PostgreSQL converts it while planning. The CASE at i's text literals
    ''' that are no number are marked to be converted when reached, where another branch is no literal.
    ''' </summary>
    Private Sub MarkCaseLiterals(i As Integer)
        Dim branches As New List(Of Integer())
        Dim d = 0, s = -1
        For k = i + 1 To Tl.Count - 1
            Dim t = Tl(k)
            If (t.Kind = TokKind.Op AndAlso t.Text = "(") OrElse t.Is_("CASE") Then d += 1
            If (t.Kind = TokKind.Op AndAlso t.Text = ")") OrElse (t.Is_("END") AndAlso d > 0) Then d -= 1 : Continue For
            If d > 0 OrElse t.Kind <> TokKind.Word Then Continue For
            If t.Is_("WHEN", "ELSE", "END") AndAlso s >= 0 Then branches.Add({s, k}) : s = -1
            If t.Is_("THEN", "ELSE") Then s = k + 1
            If t.Is_("END") Then Exit For
        Next
        Dim lit = Function(r As Integer()) r(1) - r(0) = 1 AndAlso (Tl(r(0)).Kind = TokKind.Str OrElse Tl(r(0)).Is_("NULL"))
        Dim others = branches.Where(Function(r) Not lit(r)).ToList()
        If others.Count = 0 Then Return
        For Each r In branches
            If lit(r) AndAlso Tl(r(0)).Kind = TokKind.Str AndAlso Not Regex.IsMatch(Tl(r(0)).Value, "^\s*[-+]?[0-9]*\.?[0-9]+\s*$") Then Deferred(r(0)) = others
        Next
    End Sub

    ''' <summary>Rewrites tokens [a, b).</summary>
    Public Function Range(a As Integer, b As Integer) As String
        Dim sb As New StringBuilder
        Dim depth = 0
        Dim limits As New List(Of KeyValuePair(Of Integer, String))
        Dim emit = Sub(s As String)
                       If sb.Length > 0 Then sb.Append(" ")
                       sb.Append(s)
                   End Sub
        ' ORDER BY clauses open at a depth, and whether their current item is DESC: SQL Server
        ' sorts NULL first going up, PostgreSQL last, so each item gets its NULLS place.
        Dim orders As New Dictionary(Of Integer, Boolean)
        Dim closeItem = Sub(d As Integer, last As Boolean)
                            If Not orders.ContainsKey(d) Then Return
                            emit(If(orders(d), "nulls last", "nulls first"))
                            If last Then orders.Remove(d) Else orders(d) = False
                        End Sub
        Dim i = a
        While i < b
            Dim t = Tl(i)
            Dim prev = If(i > a, Tl(i - 1), Nothing)
            If t.Kind = TokKind.Word AndAlso orders.ContainsKey(depth) Then
                If t.Is_("DESC") Then orders(depth) = True
                If t.Is_("OFFSET", "FOR", "UNION", "EXCEPT", "INTERSECT", "ROWS", "RANGE", "LIMIT") Then closeItem(depth, True)
            ElseIf t.Kind = TokKind.Op AndAlso orders.ContainsKey(depth) Then
                If t.Text = "," Then closeItem(depth, False)
                If t.Text = ")" Then closeItem(depth, True)
            End If
            If t.Is_("ORDER") AndAlso Tok(i + 1).Is_("BY") AndAlso Not Ddl Then
                emit("order by") : orders(depth) = False : i += 2 : Continue While
            End If
            Select Case t.Kind
                Case TokKind.Str
                    If prev IsNot Nothing AndAlso prev.Is_("AS") AndAlso prev.Kind = TokKind.Word Then
                        emit(Ident(t.Value, True))
                    ElseIf Deferred.ContainsKey(i) Then
                        ' converted to the type of the other branches when reached
                        emit("dbo.ixl_conv('" & t.Value.Replace("'", "''") & "', case" & String.Concat(Deferred(i).Select(Function(r) " when false then " & Range(r(0), r(1)))) & " end)")
                    Else
                        emit("'" & t.Value.Replace("'", "''") & "'")
                    End If
                Case TokKind.Num
                    emit(t.Text)
                Case TokKind.Quoted
                    If Tok(i + 1).Text = "." AndAlso Tok(i + 2).Text = "." Then
                        emit("dbo.") : i += 3 : Continue While
                    End If
                    If Tok(i + 1).Text = "." AndAlso Tok(i + 2).Is_("dbo") AndAlso Tok(i + 3).Text = "." Then i += 2 : Continue While
                    If t.Value.StartsWith("@") AndAlso Ctx IsNot Nothing AndAlso Ctx.IsTableVar(t.Value) Then emit(Ident(t.Value, True)) : Exit Select
                    emit(Ident(t.Value, True))
                Case TokKind.Op
                    Select Case t.Text
                        Case "("
                            ' (nolock) without WITH
                            If Hints.Contains(Tok(i + 1).Text) AndAlso Not Tok(i + 1).Is_("INDEX") AndAlso prev IsNot Nothing AndAlso (prev.Kind = TokKind.Word OrElse prev.Kind = TokKind.Quoted) AndAlso Not OwnFunctions.Contains(prev.Text) AndAlso Tok(i + 2).Text <> "(" Then
                                i = Match(i) + 1 : Continue While
                            End If
                            ' (SELECT x FROM ... FOR XML PATH('')) joins the x of all rows into one string
                            If Tok(i + 1).Is_("SELECT") Then
                                Dim close = Match(i)
                                Dim forAt = FindTop(i + 1, close, "FOR")
                                Dim fromAt = FindTop(i + 1, close, "FROM")
                                If forAt > 0 AndAlso fromAt > 0 AndAlso Tok(forAt + 1).Is_("XML") Then
                                    Dim selEnd = If(Tok(fromAt - 2).Is_("AS"), fromAt - 2, fromAt)
                                    ' The rows' values are joined as plain text, with none of the
                                    ' XML escaping (& as &amp;, < as &lt;) that SQL Server's FOR
                                    ' XML PATH applies.
                                    emit("(select string_agg(ixl_fx.ixl_x::text, '') from (select " & Range(i + 2, selEnd) & " as ixl_x " & Range(fromAt, forAt) & ") ixl_fx)")
                                    i = close + 1 : Continue While
                                End If
                            End If
                            depth += 1 : emit("(")
                        Case ")"
                            For n = limits.Count - 1 To 0 Step -1
                                If limits(n).Key = depth Then emit("limit " & limits(n).Value) : limits.RemoveAt(n)
                            Next
                            depth -= 1 : emit(")")
                        Case "!=" : emit("<>")
                        Case "!<" : emit(">=")
                        Case "!>" : emit("<=")
                        Case "."
                            sb.Append(".")
                            Dim nx = Tok(i + 1)
                            If i + 1 < b AndAlso (nx.Kind = TokKind.Word OrElse nx.Kind = TokKind.Quoted) Then
                                sb.Append(If(nx.Kind = TokKind.Word AndAlso Regex.IsMatch(nx.Text, "^[A-Za-z_][A-Za-z0-9_]*$") AndAlso Not PgOnlyReserved.Contains(nx.Text), nx.Text.ToLowerInvariant(), Ident(nx.Value, True)))
                                If nx.Kind = TokKind.Word Then Res.Spellings(nx.Text.ToLowerInvariant()) = nx.Text Else Ident(nx.Value, True)
                                i += 2
                            ElseIf i + 1 < b AndAlso nx.Text = "*" Then
                                sb.Append("*") : i += 2
                            Else
                                i += 1
                            End If
                            Continue While
                        Case Else : emit(t.Text)
                    End Select
                Case Else
                    Dim up = t.Upper
                    If up.StartsWith("@@") Then
                        ' With no context, as for trigger bodies, every @@ function and every
                        ' @variable reads as null here.
                        emit(If(Ctx Is Nothing, "null", Ctx.SysVar(up)))
                    ElseIf up.StartsWith("@") Then
                        If Ctx Is Nothing Then
                            emit("null")
                        ElseIf Ctx.IsTableVar(t.Text) Then
                            emit(Ident(t.Text, True))
                        Else
                            emit(Ctx.VarRef(t.Text))
                        End If
                    ElseIf up.StartsWith("#") Then
                        emit(Ident(t.Text, True))
                    ElseIf up = "CASE" Then
                        MarkCaseLiterals(i) : emit("case")
                    ElseIf Ddl AndAlso (up = "CLUSTERED" OrElse up = "NONCLUSTERED" OrElse ((up = "ASC" OrElse up = "DESC") AndAlso depth > 0)) Then
                    ElseIf Ddl AndAlso up = "ON" AndAlso String.Equals(Tok(i + 1).Value, "PRIMARY", StringComparison.OrdinalIgnoreCase) AndAlso Tok(i + 2).Text <> "(" Then
                        i += 2 : Continue While
                    ElseIf up = "WITH" AndAlso Tok(i + 1).Text = "(" AndAlso (Hints.Contains(Tok(i + 2).Text) OrElse Ddl) Then
                        i = Match(i + 1) + 1 : Continue While
                    ElseIf up = "OPTION" AndAlso Tok(i + 1).Text = "(" AndAlso Tok(i + 2).Is_("MAXDOP", "RECOMPILE", "FAST", "HASH", "LOOP", "MERGE", "FORCE", "OPTIMIZE") Then
                        ' A query's OPTION (...) hints (parallelism, plan): PostgreSQL plans on its own.
                        i = Match(i + 1) + 1 : Continue While
                    ElseIf Tok(i + 1).Text = "(" AndAlso Tok(i + 1).Kind = TokKind.Op AndAlso Not NotFunctions.Contains(up) Then
                        Dim j = Match(i + 1)
                        Dim done = True
                        Select Case up
                            Case "CAST", "TRY_CAST"
                                Dim asAt = -1, d = 0
                                For k = i + 2 To j - 1
                                    If Tl(k).Text = "(" Then d += 1
                                    If Tl(k).Text = ")" Then d -= 1
                                    If d = 0 AndAlso Tl(k).Is_("AS") Then asAt = k
                                Next
                                ' TRY_CAST is a plain cast here, so a value that cannot convert
                                ' raises an error, where SQL Server gives NULL.
                                emit("cast(" & Range(i + 2, asAt) & " as " & TypeAt(asAt + 1, j, False) & ")")
                            ' TRY_CONVERT likewise raises an error on a value that cannot convert,
                            ' instead of giving NULL.
                            Case "CONVERT", "TRY_CONVERT"
                                Dim args = Split(i + 2, j)
                                Dim ty = TypeAt(args(0)(0), args(0)(1), False)
                                Dim expr = Range(args(1)(0), args(1)(1))
                                If args.Count > 2 AndAlso CharType(Tok(args(0)(0)).Value) Then
                                    emit("cast(dbo.ixl_fmt(" & expr & ", " & Range(args(2)(0), args(2)(1)) & ") as " & ty & ")")
                                ElseIf args.Count > 2 AndAlso DateType(Tok(args(0)(0)).Value) Then
                                    emit("cast(dbo.ixl_todate(" & expr & ", " & Range(args(2)(0), args(2)(1)) & ") as " & ty & ")")
                                Else
                                    emit("cast(" & expr & " as " & ty & ")")
                                End If
                            Case "DATEADD", "DATEDIFF", "DATEPART", "DATENAME"
                                Dim args = Split(i + 2, j)
                                Dim rest = String.Join(", ", args.Skip(1).Select(Function(p) Range(p(0), p(1))))
                                emit("dbo." & t.Text.ToLowerInvariant() & "('" & Tok(i + 2).Value.Replace("'", "") & "', " & rest & ")")
                            Case "ISNULL"
                                Dim args = Split(i + 2, j)
                                If args.Count = 2 AndAlso args(1)(1) - args(1)(0) = 1 AndAlso Tok(args(1)(0)).Kind = TokKind.Str AndAlso Tok(args(1)(0)).Value = "" AndAlso
                                   (Tok(j + 1).Text = "=" OrElse Tok(j + 1).Text = "<>" OrElse Tok(j + 1).Text = "!=") AndAlso Tok(j + 2).Kind = TokKind.Str AndAlso Tok(j + 2).Value = "" Then
                                    ' isnull(x, '') = '' : x is null or holds what '' converts to in its type (0 for a number).
                                    emit(If(Tok(j + 1).Text = "=", "", "not ") & "dbo.ixl_isempty(" & Range(args(0)(0), args(0)(1)) & ")")
                                    i = j + 3 : Continue While
                                ElseIf args.Count = 2 AndAlso args(1)(1) - args(1)(0) = 1 AndAlso Tok(args(1)(0)).Kind = TokKind.Str AndAlso Tok(args(1)(0)).Value = "" Then
                                    emit("dbo.ixl_isnull_empty(" & Range(args(0)(0), args(0)(1)) & ")")
                                Else
                                    done = False
                                End If
                            Case "CHAR", "NCHAR"
                                emit("chr(" & Range(i + 2, j) & ")")
                            Case "IIF"
                                Dim args = Split(i + 2, j)
                                emit("(case when " & Range(args(0)(0), args(0)(1)) & " then " & Range(args(1)(0), args(1)(1)) & " else " & Range(args(2)(0), args(2)(1)) & " end)")
                            Case Else
                                done = False
                        End Select
                        Res.FuncNames.Add(t.Text.ToLowerInvariant())
                        If done Then
                            i = j + 1 : Continue While
                        End If
                        If OwnFunctions.Contains(t.Text) AndAlso Not (prev IsNot Nothing AndAlso prev.Text = ".") Then
                            emit("dbo." & t.Text.ToLowerInvariant())
                        ElseIf t.Kind = TokKind.Word AndAlso Regex.IsMatch(t.Text, "^[A-Za-z_][A-Za-z0-9_]*$") Then
                            emit(t.Text.ToLowerInvariant())
                        Else
                            emit(Ident(t.Text, True))
                        End If
                    ElseIf up = "WITH" AndAlso Tok(i + 1).Text = "(" AndAlso Hints.Contains(Tok(i + 2).Text) Then
                        i = Match(i + 1) + 1 : Continue While
                    ElseIf up = "TOP" AndAlso prev IsNot Nothing AndAlso prev.Is_("SELECT", "DISTINCT", "ALL") Then
                        Dim n As String
                        If Tok(i + 1).Text = "(" Then
                            Dim j = Match(i + 1)
                            n = Range(i + 2, j) : i = j + 1
                        Else
                            n = Range(i + 1, i + 2) : i += 2
                        End If
                        If Tok(i).Is_("PERCENT") Then
                            ' TOP n PERCENT sets no limit, so all rows come back, unlike SQL
                            ' Server.
                            i += 1
                        Else
                            limits.Add(New KeyValuePair(Of Integer, String)(depth, n))
                        End If
                        ' WITH TIES is skipped, so the limit cuts at exactly n rows, where SQL
                        ' Server also returns the rows tied with the last.
                        If Tok(i).Is_("WITH") AndAlso Tok(i + 1).Is_("TIES") Then i += 2
                        Continue While
                    ElseIf up = "COLLATE" Then
                        ' A COLLATE in an expression is dropped together with its name, so the
                        ' expression keeps its own collation, unlike SQL Server.
                        i += 2 : Continue While
                    ElseIf up = "INTO" AndAlso Tok(0).Is_("SELECT") AndAlso Not (prev IsNot Nothing AndAlso prev.Is_("INSERT")) Then
                        ' SELECT ... INTO makes a table: its names are kept like those of CREATE TABLE
                        Res.IsDdl = True
                        emit(If(IsTemp(Tok(i + 1)), "into temp", "into"))
                    ElseIf up = "INFORMATION_SCHEMA" AndAlso Tok(i + 1).Text = "." AndAlso Tok(i + 2).Is_("COLUMNS", "TABLES") Then
                        ' PostgreSQL's own views compare names by case; these compare as SQL Server does.
                        emit("dbo.ixl_" & Tok(i + 2).Text.ToLowerInvariant()) : i += 3 : Continue While
                    ElseIf up = "DBO" AndAlso Tok(i + 1).Text = "." Then
                        emit("dbo")
                    ElseIf Tok(i + 1).Text = "." AndAlso Tok(i + 2).Text = "." Then
                        emit("dbo.") : i += 3 : Continue While
                    ElseIf Tok(i + 1).Text = "." AndAlso Tok(i + 2).Is_("dbo") AndAlso Tok(i + 3).Text = "." Then
                        i += 2 : Continue While
                    ElseIf Regex.IsMatch(t.Text, "^[A-Za-z_][A-Za-z0-9_$]*$") AndAlso Not PgOnlyReserved.Contains(t.Text) Then
                        Dim lower = Fit(t.Text.ToLowerInvariant())
                        If Not PgReserved.Contains(lower) AndAlso Not Res.Spellings.ContainsKey(lower) Then Res.Spellings(lower) = t.Text
                        emit(lower)
                    Else
                        emit(Ident(t.Text, True))
                    End If
            End Select
            i += 1
        End While
        closeItem(0, True)
        For n = limits.Count - 1 To 0 Step -1
            emit("limit " & limits(n).Value)
        Next
        Return sb.ToString()
    End Function
#End Region

End Class
