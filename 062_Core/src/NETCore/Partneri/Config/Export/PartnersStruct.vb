' A plain pair of partner ID and name.
Namespace NETCore.Partneri.Config.Export

    Public Structure PartnersStruct
        Public ID As Integer
        Public Name As String
    End Structure

End Namespace
