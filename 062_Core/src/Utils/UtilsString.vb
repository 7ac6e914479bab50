Namespace Utils
''' <summary>
''' Textove pomucky.
''' </summary>
Public Class UtilsString

    ''' <summary>
    ''' Vrati jen cislice z textu ("CZ 123 45" -> "12345"); s AllowDecimal zustanou i desetinne
    ''' oddelovace ("," a ".").
    ''' </summary>
    Public Shared Function ExtractNumbers(ByVal Text As String, ByVal AllowDecimal As Boolean) As String
        Dim sb As New System.Text.StringBuilder
        For Each c As Char In If(Text, "")
            If Char.IsDigit(c) OrElse (AllowDecimal AndAlso (c = ","c OrElse c = "."c)) Then sb.Append(c)
        Next
        Return sb.ToString
    End Function

End Class
End Namespace
