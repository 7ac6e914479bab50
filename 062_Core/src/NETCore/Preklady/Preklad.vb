Namespace NETCore.Preklady
''' <summary>
''' Preklad textu obrazovky do jazyka uzivatele (slovnik Ixleza.Controls.TSaver); bez prekladu
''' zustava text, jak je.
''' </summary>
Public Class Preklad

    Public Shared Function Text(ByVal Puvodni As String) As String
        Return Ixleza.Controls.TSaver.TranslateObject(Puvodni)
    End Function

End Class
End Namespace
