Namespace Utils
''' <summary>
''' Textove pomucky.
''' </summary>
Public Class UtilsString
    ''' <summary>
    ''' Cislo v porovnavaci podobe: bez mezer, tecek, pomlcek a lomitek (jak ho drzi
    ''' CROSS_Oem.OEM_Cislo_EX1).
    ''' </summary>
    Public Shared Function Normalize(ByVal Text As String) As String
        Return (Text & "").Replace(" ", "").Replace(".", "").Replace("-", "").Replace("/", "")
    End Function
End Class
End Namespace
