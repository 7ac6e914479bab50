' Looks up localized labels by numeric ID or by a "<LS:n#>" tag, returning a "<nolabel:language>"
' placeholder when the result is blank.
Imports Ixleza.Controls

Partial Public Class Translator

    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' "<LS:42#>" strips to "42", giving ID 42; non-numeric text gives 0.
            Dim x = LocalizedString(Val(Replace(Replace(IDString, "<LS:", ""), "#>", "")))
            Return IIf(Trim("" & x).Length > 0, x, "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            Dim x = LocalizedString2(IDString)
            ' Prefixing "" turns Nothing into blank text, so it also gets the placeholder.
            Return IIf(Trim("" & x).Length > 0, x, "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

End Class
