Namespace Utils
''' <summary>
''' Barvy ulozene v databazi jako cislo (ARGB): prevod tam a zpet.
''' </summary>
Public Class UtilsColor
    ''' <summary>Barva z cisla ARGB, i zapsaneho textem (prazdny text je 0).</summary>
    Public Shared Function FromIntToColor(ByVal Value As Object) As Color
        Return Color.FromArgb(CInt(Val(Value & "")))
    End Function

    Public Shared Function FromColorToInt(ByVal Value As Color) As Integer
        Return Value.ToArgb
    End Function
End Class
End Namespace
