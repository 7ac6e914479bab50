' Turns an ID, written either as a tag such as "<LS:42#>" or as a plain integer, into text from
' LocalizedString2, and gives "<no label>" when the lookup comes back blank.
Partial Public Class Translator
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            Dim RetVal As String

            Dim IDvalue As Integer

            ' Removes the tag markers, then Val reads the leading digits, so "<LS:42#>" gives 42
            ' and non-numeric input gives 0.
            IDvalue = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
            RetVal = IIf(Trim(LocalizedString(IDvalue) & "").Length > 0, LocalizedString(IDvalue), "<no label>")

            Return RetVal

        End Get
    End Property

    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            Dim RetVal As String


            ' Appending "" turns Nothing into an empty string, so Trim and Length still work on a
            ' missing entry.
            RetVal = IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<no label>")

            Return RetVal

        End Get
    End Property
End Class
