''' <summary>
''' Texty obrazovek podle sekce, obrazovky a klice. Zadny soubor texty nedrzi, proto je textem
''' klic sam (jmena sloupcu).
''' </summary>
Public Class EpsLang
    Public Shared Function LangRes(ByVal Sekce As String, ByVal Obrazovka As String, ByVal Klic As String) As String
        Return Ixleza.Controls.TSaver.TranslateObject(Klic)
    End Function
End Class
