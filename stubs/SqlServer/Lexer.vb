' Stand-in for SQL Server's T-SQL parser (tokens only): splits T-SQL text into the tokens that
' the SQL Server stand-in's Batch and Rewriter work on.
Imports System.Text

Public Enum TokKind
    Word        ' keyword, name, @variable, @@function, #temp
    Quoted      ' [name] or "name"
    Str         ' 'text' or N'text'
    Num
    Op
End Enum

Public Class Token
    Public Kind As TokKind
    Public Text As String       ' as written
    Public Value As String      ' name without brackets, string without quotes
    Public SpaceBefore As Boolean

    Public Sub New(k As TokKind, t As String, v As String, sp As Boolean)
        Kind = k : Text = t : Value = v : SpaceBefore = sp
    End Sub

    Public Function Is_(ParamArray words() As String) As Boolean
        If Kind <> TokKind.Word AndAlso Kind <> TokKind.Op Then Return False
        For Each w In words
            If String.Equals(Text, w, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

    Public ReadOnly Property Upper As String
        Get
            Return Text.ToUpperInvariant()
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return Text
    End Function
End Class

Public Module Lexer

    Public Function Tokenize(sql As String) As List(Of Token)
        Dim list As New List(Of Token)
        Dim i As Integer = 0
        Dim n As Integer = sql.Length
        Dim sp As Boolean = False
        While i < n
            Dim c As Char = sql(i)
            If Char.IsWhiteSpace(c) Then
                sp = True : i += 1 : Continue While
            End If
            If c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                While i < n AndAlso sql(i) <> vbLf : i += 1 : End While
                sp = True : Continue While
            End If
            If c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                Dim e As Integer = sql.IndexOf("*/", i + 2)
                i = If(e < 0, n, e + 2) : sp = True : Continue While
            End If
            Dim start As Integer = i
            If c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                Dim sb As New StringBuilder
                i += 1
                While i < n
                    If sql(i) = "'"c Then
                        If i + 1 < n AndAlso sql(i + 1) = "'"c Then sb.Append("'"c) : i += 2 : Continue While
                        Exit While
                    End If
                    sb.Append(sql(i)) : i += 1
                End While
                ' An unclosed string or [name] runs to the end of the text with no error, where
                ' SQL Server reports an unclosed quotation mark.
                i += 1
                list.Add(New Token(TokKind.Str, sql.Substring(start, Math.Min(i, n) - start), sb.ToString(), sp))
            ElseIf c = "["c Then
                Dim sb As New StringBuilder
                i += 1
                While i < n
                    If sql(i) = "]"c Then
                        If i + 1 < n AndAlso sql(i + 1) = "]"c Then sb.Append("]"c) : i += 2 : Continue While
                        Exit While
                    End If
                    sb.Append(sql(i)) : i += 1
                End While
                i += 1
                list.Add(New Token(TokKind.Quoted, sql.Substring(start, Math.Min(i, n) - start), sb.ToString(), sp))
            ElseIf c = """"c Then
                ' A doubled "" inside is not read as one quote here, and double quotes always make
                ' a name, as in SQL Server only with QUOTED_IDENTIFIER ON.
                Dim e As Integer = sql.IndexOf(""""c, i + 1)
                If e < 0 Then e = n - 1
                list.Add(New Token(TokKind.Quoted, sql.Substring(i, e + 1 - i), sql.Substring(i + 1, e - i - 1), sp))
                i = e + 1
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                While i < n AndAlso (Char.IsDigit(sql(i)) OrElse sql(i) = "."c) : i += 1 : End While
                If i < n AndAlso (sql(i) = "e"c OrElse sql(i) = "E"c) AndAlso i + 1 < n AndAlso (Char.IsDigit(sql(i + 1)) OrElse sql(i + 1) = "-"c OrElse sql(i + 1) = "+"c) Then
                    i += 2
                    While i < n AndAlso Char.IsDigit(sql(i)) : i += 1 : End While
                End If
                Dim t = sql.Substring(start, i - start)
                list.Add(New Token(TokKind.Num, t, t, sp))
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                i += 1
                While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c OrElse sql(i) = "@"c OrElse sql(i) = "#"c OrElse sql(i) = "$"c) : i += 1 : End While
                Dim t = sql.Substring(start, i - start)
                list.Add(New Token(TokKind.Word, t, t, sp))
            Else
                Dim two As String = If(i + 1 < n, sql.Substring(i, 2), "")
                If two = "<=" OrElse two = ">=" OrElse two = "<>" OrElse two = "!=" OrElse two = "::" OrElse two = "||" OrElse two = "+=" OrElse two = "-=" OrElse two = "!<" OrElse two = "!>" Then
                    i += 2
                Else
                    i += 1
                End If
                Dim t = sql.Substring(start, i - start)
                ' SQL Server also reads a comparison split by blanks ("< =", "< >") as one operator.
                If t = "<" OrElse t = ">" OrElse t = "!" Then
                    Dim j = i
                    While j < n AndAlso (sql(j) = " "c OrElse sql(j) = ControlChars.Tab) : j += 1 : End While
                    If j > i AndAlso j < n AndAlso (sql(j) = "="c OrElse (t = "<" AndAlso sql(j) = ">"c)) Then
                        t &= sql(j)
                        i = j + 1
                    End If
                End If
                list.Add(New Token(TokKind.Op, t, t, sp))
            End If
            sp = False
        End While
        Return list
    End Function

End Module
