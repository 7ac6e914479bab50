Imports Ixleza.Controls

Partial Public Class Translator
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' "<LS:42#>" becomes 42; Val reads leading digits only, so text without a number
            ' yields index 0.
            Dim Index As Integer = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
            Return IIf(Trim(LocalizedString(Index) & "").Length > 0, LocalizedString(Index), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' IIf evaluates both branches, so LocalizedString2 is called twice;
            ' whitespace-only text counts as missing.
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property
End Class
