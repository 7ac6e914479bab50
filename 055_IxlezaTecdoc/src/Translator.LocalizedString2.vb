Partial Public Class Translator

    ''' <summary>
    ''' Texty katalogu podle cisla. Tabulka textu katalogu neni soucasti dodanych souboru, proto je
    ''' text prazdny a LocalizedString vraci zastupny text &lt;nolabel:jazyk&gt;.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            Return ""
        End Get
    End Property

End Class
