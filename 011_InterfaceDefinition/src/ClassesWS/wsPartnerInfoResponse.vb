' Returns one wsPartnerInfo together with a wsResponse status, storing both constructor arguments
' unchanged.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsPartnerInfoResponse

        Sub New(ByVal v As wsPartnerInfo, ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub
        <DataMember()> _
        Public Value As wsPartnerInfo
        <DataMember()> _
        Public Status As wsResponse

    End Class

End Namespace
