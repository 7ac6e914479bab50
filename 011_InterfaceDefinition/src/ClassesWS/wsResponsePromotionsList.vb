' Returns a list of wsPromotion summaries with a wsResponse status; both arguments are stored by
' reference as given.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsResponsePromotionsList

        Sub New(ByVal v As List(Of wsPromotion), ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub
        <DataMember()> _
        Public Value As List(Of wsPromotion)
        <DataMember()> _
        Public Status As wsResponse
    End Class

End Namespace
