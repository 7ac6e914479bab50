Imports System.Globalization
Imports System.Text

Namespace Utils
''' <summary>
''' Textove pomucky.
''' </summary>
Public Class UtilsString

    ''' <summary>
    ''' Text pro hledani a porovnani: bez diakritiky, jen pismena a cislice (mezery, pomlcky,
    ''' lomitka a jine znaky vypadnou). Nothing vraci prazdny text.
    ''' </summary>
    Public Shared Function Normalize(ByVal Text As String) As String
        Dim sb As New StringBuilder
        For Each c As Char In (Text & "").Normalize(NormalizationForm.FormD)
            If Char.IsLetterOrDigit(c) AndAlso CharUnicodeInfo.GetUnicodeCategory(c) <> UnicodeCategory.NonSpacingMark Then sb.Append(c)
        Next
        Return sb.ToString
    End Function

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

    ''' <summary>True, kdyz je text platna e-mailova adresa (jedna nebo vice oddelenych strednikem).</summary>
    Public Shared Function ValidateEmail(ByVal Text As String) As Boolean
        Dim adresy = (If(Text, "")).Split(";"c).Select(Function(a) a.Trim).Where(Function(a) a.Length > 0).ToList
        If adresy.Count = 0 Then Return False
        Return adresy.All(Function(a) System.Text.RegularExpressions.Regex.IsMatch(a, "^[^@\s]+@[^@\s]+\.[^@\s]+$"))
    End Function

    ''' <summary>Nahodne heslo z pismen a cislic dane delky.</summary>
    Public Shared Function GeneratePassword(ByVal Length As Integer) As String
        Const Znaky As String = "abcdefghijkmnpqrstuvwxyzABCDEFGHJKLMNPQRSTUVWXYZ23456789"
        Dim sb As New System.Text.StringBuilder
        Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider
            Dim b(0) As Byte
            While sb.Length < Length
                rng.GetBytes(b)
                sb.Append(Znaky(b(0) Mod Znaky.Length))
            End While
        End Using
        Return sb.ToString
    End Function

End Class
End Namespace
