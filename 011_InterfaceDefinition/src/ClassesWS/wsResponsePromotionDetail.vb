' Returns one wsPromotionDetail together with a wsResponse status; both arguments are stored by
' reference as given.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsResponsePromotionDetail

        Sub New(ByVal v As wsPromotionDetail, ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub
        <DataMember()> _
        Public Value As wsPromotionDetail
        <DataMember()> _
        Public Status As wsResponse
    End Class

End Namespace
