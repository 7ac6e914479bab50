' Stand-in for SQL Server's batch execution: parses a T-SQL batch into statements and control
' flow (BEGIN/END, IF/ELSE, WHILE, TRY/CATCH), keeps DECLAREd variables and @table variables,
' runs transactions, and hands each statement, rewritten, to PostgreSQL.
Imports Npgsql
Imports NpgsqlTypes

Public Class SqlError
    Inherits Exception
    Public Number As Integer
    Public Severity As Integer

    Public Sub New(number As Integer, message As String, Optional severity As Integer = 16)
        MyBase.New(message)
        Me.Number = number : Me.Severity = severity
    End Sub
End Class

Public Class Stmt
    Public Toks As List(Of Token)          ' simple statement
    Public Items As List(Of Stmt)          ' BEGIN ... END
    Public Kind As String = "SIMPLE"       ' SIMPLE BLOCK IF WHILE TRY
    Public Cond As List(Of Token)
    Public A As Stmt, B As Stmt
End Class

''' <summary>Where results go: the TDS session, or nowhere (loader).</summary>
Public Interface IResultSink
    Sub Result(cols As List(Of TdsColumn), rows As List(Of Object()))
    Sub Done(kind As String, count As Long)
    Sub TranChanged(began As Boolean, committed As Boolean)
End Interface

Public Class Variable
    Public Name As String
    Public SqlType As String
    Public Value As Object = DBNull.Value
End Class

Public Class BatchParser
    Private ReadOnly Tl As List(Of Token)
    Private P As Integer

    ''' <summary>
    ''' GO counts as a statement start here, so a GO line is split off as a statement of its own.
    ''' SQL Server does not accept GO at all, because client tools cut batches on it before sending
    ''' them.
    ''' </summary>
    Private Shared ReadOnly StartWords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "INSERT", "UPDATE", "DELETE", "DECLARE", "SET", "IF", "ELSE", "BEGIN", "END", "WHILE", "PRINT", "RETURN",
        "EXEC", "EXECUTE", "CREATE", "DROP", "ALTER", "TRUNCATE", "COMMIT", "ROLLBACK", "MERGE", "RAISERROR", "BREAK",
        "CONTINUE", "WITH", "USE", "SAVE", "GRANT", "THROW", "GO", "DBCC"}

    Public Sub New(toks As List(Of Token))
        Tl = toks
    End Sub

    Public Function ParseAll() As List(Of Stmt)
        Dim list As New List(Of Stmt)
        While P < Tl.Count
            Dim s = ParseStmt()
            If s IsNot Nothing Then list.Add(s)
        End While
        Return list
    End Function

    Private Function Tok(i As Integer) As Token
        If i < Tl.Count Then Return Tl(i)
        Return New Token(TokKind.Op, "", "", False)
    End Function

    Private Function ParseStmt() As Stmt
        While P < Tl.Count AndAlso Tl(P).Text = ";" : P += 1 : End While
        If P >= Tl.Count Then Return Nothing
        Dim t = Tl(P)
        If t.Kind = TokKind.Word Then
            If t.Is_("BEGIN") AndAlso Not Tok(P + 1).Is_("TRAN", "TRANSACTION", "DISTRIBUTED") Then
                If Tok(P + 1).Is_("TRY") Then
                    P += 2
                    Dim s As New Stmt With {.Kind = "TRY", .A = Block("TRY")}
                    ' A TRY block with no BEGIN CATCH after it is accepted and leaves B empty,
                    ' whereas SQL Server rejects the batch with a syntax error.
                    If Tok(P).Is_("BEGIN") AndAlso Tok(P + 1).Is_("CATCH") Then P += 2 : s.B = Block("CATCH")
                    Return s
                End If
                P += 1
                Return Block(Nothing)
            End If
            If t.Is_("IF", "WHILE") Then
                P += 1
                Dim s As New Stmt With {.Kind = t.Upper, .Cond = Cond()}
                s.A = ParseStmt()
                If t.Is_("IF") Then
                    Dim q = P
                    While q < Tl.Count AndAlso Tl(q).Text = ";" : q += 1 : End While
                    If Tok(q).Is_("ELSE") Then P = q + 1 : s.B = ParseStmt()
                End If
                Return s
            End If
            ' A stray END or ELSE is dropped without error, whereas SQL Server fails the whole
            ' batch with a syntax error.
            If t.Is_("END", "ELSE") Then P += 1 : Return Nothing ' stray
        End If
        Return New Stmt With {.Toks = Simple()}
    End Function

    Private Function Block(endWord As String) As Stmt
        ' An empty BEGIN END yields an empty block here, while SQL Server reports a syntax error
        ' for it.
        Dim s As New Stmt With {.Kind = "BLOCK", .Items = New List(Of Stmt)}
        While P < Tl.Count
            While P < Tl.Count AndAlso Tl(P).Text = ";" : P += 1 : End While
            If Tok(P).Is_("END") AndAlso (endWord Is Nothing OrElse Tok(P + 1).Is_(endWord)) Then
                P += If(endWord Is Nothing, 1, 2)
                Exit While
            End If
            Dim x = ParseStmt()
            If x IsNot Nothing Then s.Items.Add(x)
        End While
        Return s
    End Function

    Private Function Cond() As List(Of Token)
        Dim r As New List(Of Token)
        Dim d = 0
        While P < Tl.Count
            Dim t = Tl(P)
            If t.Text = "(" Then d += 1
            If t.Text = ")" Then d -= 1
            If d = 0 AndAlso t.Kind = TokKind.Word AndAlso StartWords.Contains(t.Text) AndAlso Not t.Is_("SELECT", "END", "ELSE") AndAlso r.Count > 0 Then Exit While
            If d = 0 AndAlso t.Is_("SELECT") AndAlso r.Count > 0 AndAlso Not r.Last().Is_("(") Then Exit While
            r.Add(t) : P += 1
        End While
        Return r
    End Function

    Private Function Simple() As List(Of Token)
        Dim r As New List(Of Token) From {Tl(P)}
        Dim first = Tl(P)
        P += 1
        ' A view, procedure, function or trigger body ends at its first semicolon, at any depth.
        ' In SQL Server such a body runs to the end of the batch.
        If first.Is_("MERGE") OrElse (first.Is_("CREATE", "ALTER") AndAlso Tok(P).Is_("VIEW", "PROCEDURE", "PROC", "FUNCTION", "TRIGGER")) Then
            While P < Tl.Count AndAlso Tl(P).Text <> ";" : r.Add(Tl(P)) : P += 1 : End While
            Return r
        End If
        Dim d = 0, caseDepth = 0
        Dim seenSet = False, seenQuery = first.Is_("SELECT"), seenMain = Not first.Is_("WITH")
        While P < Tl.Count
            Dim t = Tl(P)
            Dim prev = r.Last()
            If t.Kind = TokKind.Op Then
                If t.Text = "(" Then d += 1
                If t.Text = ")" Then d -= 1
                If t.Text = ";" AndAlso d = 0 Then P += 1 : Exit While
            ElseIf t.Kind = TokKind.Word Then
                If t.Is_("CASE") Then caseDepth += 1
                If t.Is_("END") AndAlso caseDepth > 0 Then caseDepth -= 1 : r.Add(t) : P += 1 : Continue While
                If d = 0 AndAlso caseDepth = 0 AndAlso StartWords.Contains(t.Text) Then
                    Dim boundary = True
                    Select Case t.Upper
                        Case "SELECT"
                            If prev.Is_("UNION", "ALL", "EXCEPT", "INTERSECT", "(") Then boundary = False
                            If first.Is_("INSERT") AndAlso Not seenQuery Then boundary = False : seenQuery = True
                            If Not seenMain Then boundary = False : seenMain = True
                            If first.Is_("DECLARE") AndAlso r.Any(Function(x) x.Is_("CURSOR")) Then boundary = False
                        Case "SET"
                            If first.Is_("UPDATE") AndAlso Not seenSet Then boundary = False : seenSet = True
                            If prev.Is_("DELETE", "UPDATE") Then boundary = False
                        Case "INSERT", "UPDATE", "DELETE"
                            If first.Is_("CREATE", "ALTER") AndAlso prev.Is_("ON", "FOR", "AFTER", "OF") Then boundary = False
                            If Not seenMain Then boundary = False : seenMain = True
                        Case "WITH"
                            If Tok(P + 1).Text = "(" OrElse prev.Is_(")") AndAlso Tok(P + 1).Is_("TIES") Then boundary = False
                            If Tok(P + 1).Is_("TIES", "CHECK", "NOCHECK") Then boundary = False
                        Case "IF"
                            If prev.Is_("TABLE", "INDEX", "VIEW", "DROP", "COLUMN", "CONSTRAINT") Then boundary = False
                        Case "ALTER", "DROP"
                            If Tok(P + 1).Is_("COLUMN", "CONSTRAINT") Then boundary = False
                        Case "SAVE", "COMMIT", "ROLLBACK"
                    End Select
                    If boundary Then Exit While
                End If
                If d = 0 AndAlso t.Is_("VALUES") Then seenQuery = True
            End If
            r.Add(t) : P += 1
        End While
        Return r
    End Function
End Class
