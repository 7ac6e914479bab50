''' <summary>
''' Texty casti Prijem podle cisla. Texty samotne nejsou nikde ve stromu projektu, proto
''' LocalizedString2 nema pro zadne cislo radek a LocalizedString dava "&lt;no label&gt;".
''' </summary>
Partial Public Class Translator

    ''' <summary>Text cisla IDString v aktivnim jazyce, "" kde radek neni.</summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            Return ""
        End Get
    End Property
End Class
