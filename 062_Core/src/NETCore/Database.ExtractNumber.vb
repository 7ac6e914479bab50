Namespace NETCore
Partial Public Class Database

    ''' <summary>
    ''' Jen cislice textu Text, nejvyse MaxDelka prvnich (variabilni symbol z cisla dokladu, 052
    ''' Doklad_PohledavkaMimoIS).
    ''' </summary>
    Public Shared Function ExtractNumber(ByVal Text As String, ByVal MaxDelka As Integer) As String
        Dim Cislice As String = New String((Text & "").Where(Function(c) Char.IsDigit(c)).ToArray)
        Return If(Cislice.Length > MaxDelka, Cislice.Substring(0, MaxDelka), Cislice)
    End Function

End Class
End Namespace
