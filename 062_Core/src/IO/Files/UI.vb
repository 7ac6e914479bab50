Namespace IO.Files
''' <summary>
''' Zobrazeni udaju o souborech.
''' </summary>
Public Class UI
    ''' <summary>Velikost souboru v bajtech jako text: B, kB, MB nebo GB (jedno desetinne misto).</summary>
    Public Shared Function FileSizeToString(ByVal Size As Long) As String
        If Size < 1024 Then Return Size & " B"
        Dim Jednotky() As String = {"kB", "MB", "GB"}
        Dim v As Double = Size
        Dim i As Integer = -1
        Do
            v /= 1024
            i += 1
        Loop While v >= 1024 AndAlso i < Jednotky.Length - 1
        Return Format(v, "0.0") & " " & Jednotky(i)
    End Function
End Class
End Namespace
