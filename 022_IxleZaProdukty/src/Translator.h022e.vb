Partial Public Class Translator

    ''' <summary>
    ''' Text modulu podle ceskeho textu (popisky sloupcu); preklad bere z tabulky prekladu programu
    ''' (Core.Translator.LocalizedString).
    ''' </summary>
    Public Shared Function GetString(ByVal Text As String) As String
        Return Global.Core.Translator.LocalizedString(Text)
    End Function

End Class
