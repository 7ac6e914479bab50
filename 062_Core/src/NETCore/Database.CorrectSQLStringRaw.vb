Namespace NETCore
Partial Public Class Database
    ''' <summary>
    ''' Text do SQL retezce beze zmeny obsahu: jen zdvoji apostrofy (zavorky a jine znaky necha, na
    ''' rozdil od CorrectSQLString) a zkrati na MaxLen, je-li MaxLen vetsi nez 0. Vzory parovacich
    ''' pravidel IOS (008) obsahuji zavorky.
    ''' </summary>
    Public Shared Function CorrectSQLStringRaw(ByVal s As String, ByVal MaxLen As Integer) As String
        If s Is Nothing Then Return ""
        Dim r As String = Replace(s, "'", "''")
        If MaxLen > 0 AndAlso r.Length > MaxLen Then r = Left(r, MaxLen)
        Return r
    End Function
End Class
End Namespace
