Namespace NETCore.Payments
''' <summary>
''' Formy uhrady (Enums.PaymentTypes): 1 hotove, 2 prevodem, jako Translator.TSQLPayments.
''' </summary>
Public Class Payment

    ''' <summary>Nazev formy uhrady ID v jazyce aplikace; jina hodnota da prazdny text.</summary>
    Public Shared Function PaymentTypeName(ByVal ID As Integer) As String
        Select Case ID
            Case 1 : Return Ixleza.Controls.TSaver.TranslateObject("Hotově")
            Case 2 : Return Ixleza.Controls.TSaver.TranslateObject("Převodem")
            Case Else : Return ""
        End Select
    End Function

End Class
End Namespace
