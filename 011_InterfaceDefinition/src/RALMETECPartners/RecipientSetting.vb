' Serializable settings for one IDDoprava and IDPrijemce pair, held as public fields: IDs default
' to -1, Margin to 0, the email flag to False and strings to empty, with nothing validated.
Namespace RALMETECPartners
<Serializable()> _
Public Class RecipientSetting
    Public IDDoprava As Integer = -1
    Public IDPrijemce As Integer = -1
    Public OdesilatPovrzovaciEmail As Boolean = False
    Public EmailProPotvrzeniObjednavky As String = ""
    Public Margin As Double = 0

    Public Login As String = String.Empty
    Public Heslo As String = String.Empty
    Public Heslo2 As String = String.Empty
End Class
End Namespace
