Partial Public Class Translator

    ''' <summary>
    ''' Text c. IDString v jazyce aplikace. Texty teto casti nejsou v jejich souborech; ctou se
    ''' z tabulky prekladu (Core.Translator.LocalizedString, GLOBAL_LocalizedStrings).
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            Return Core.Translator.LocalizedString(IDString)
        End Get
    End Property

End Class
