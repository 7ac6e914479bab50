Partial Public Class Translator

    ''' <summary>
    ''' Texty modulu podle cisla. Vlastni tabulka textu modulu neni soucasti dodanych souboru; text se
    ''' bere z tabulky prekladu programu (Core.Translator, GLOBAL_LocalizedStrings), bez radku je
    ''' prazdny a LocalizedString vraci zastupny text &lt;nolabel:jazyk&gt;.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            Return Global.Core.Translator.LocalizedString(IDString)
        End Get
    End Property

End Class
