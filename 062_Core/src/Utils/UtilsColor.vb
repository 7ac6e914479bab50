Namespace Utils
''' <summary>
''' Barvy ulozene v databazi jako cislo (ARGB): prevod tam a zpet.
''' </summary>
Public Class UtilsColor
    Public Shared Function FromIntToColor(ByVal Value As Integer) As Color
        Return Color.FromArgb(Value)
    End Function

    Public Shared Function FromColorToInt(ByVal Value As Color) As Integer
        Return Value.ToArgb
    End Function
End Class
End Namespace
