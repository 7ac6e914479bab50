''' <summary>
''' Text obrazovky podle čísla (Translator): v češtině text, který volající uvádí, v jiném jazyce
''' překlad čísla.
''' </summary>
Friend Class cLocalizeg

    Public Shared Function Czech(ByVal IDString As Integer, ByVal Text As String) As String
        If Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs Then Return Text
        Return Translator.LocalizedString(IDString)
    End Function

End Class

''' <summary>Hlášení formulářů majetku, jak je jmenují (StringID).</summary>
Friend Module StringID
    Public Const picVyplnteDatum As String = "Vyplňte datum."
End Module
