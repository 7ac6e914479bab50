Imports Ixleza.Controls
Imports System.Runtime.InteropServices
Partial Public Class Translator
  Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
    Get
      ' "<LS:42#>" becomes 42; unparsable text gives 0.
      Dim IDNumber As Integer = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
      Return IIf(Trim(LocalizedString(IDNumber) & "").Length > 0, LocalizedString(IDNumber), "<nolabel:" & _
      TSaver.ActiveLanguage.ToString & ">")
    End Get
  End Property
  Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
    Get

      ' Appending "" lets Nothing pass Trim; blank or whitespace-only text yields the placeholder.
      Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & _
      TSaver.ActiveLanguage.ToString & ">")
    End Get
  End Property
End Class
