' Looks up the text for a numeric ID and, when that lookup returns an empty string, returns a
' placeholder naming the active language instead.
Partial Public Class Translator

    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            Dim c As String = LocalizedString2(IDString)
            If c.Length = 0 Then
                Return "<nolabel:" & Ixleza.Controls.TSaver.ActiveLanguage.ToString & ">"
            End If
            Return c
        End Get
    End Property
End Class
