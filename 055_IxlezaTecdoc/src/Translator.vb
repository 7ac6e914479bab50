' Turns label keys into display text: LocalizedStringByKey takes the number out of a key and calls
' LocalizedString, which shows a "<nolabel:language>" marker when the lookup gives blank text.
Partial Public Class Translator

    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' For example, "<LS:12#>" becomes "12" and then 12; Val gives 0 when the text does not
            ' start with a number.
            Dim myID As Integer = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
            Return IIf(Trim(LocalizedString(myID) & "").Length > 0, LocalizedString(myID), "<nolabel:" & Ixleza.Controls.TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' IIf runs both branches, so LocalizedString2 is called twice.
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & Ixleza.Controls.TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property


End Class
