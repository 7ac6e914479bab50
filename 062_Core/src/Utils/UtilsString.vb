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

End Class
End Namespace
