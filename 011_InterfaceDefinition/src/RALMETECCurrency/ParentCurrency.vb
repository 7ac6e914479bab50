' Holds an ID and Zkratka as public fields with no initializers, so Zkratka starts as Nothing.
Namespace RALMETECCurrency
Public Class ParentCurrency
    Public ID As Integer
    Public Zkratka As String
End Class
End Namespace
