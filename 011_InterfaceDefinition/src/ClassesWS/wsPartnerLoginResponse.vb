' Returns a wsLoginInfo value together with a wsResponse status; the constructor stores both
' references unchanged.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsPartnerLoginResponse

        Sub New(ByVal v As wsLoginInfo, ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub
        <DataMember()> _
        Public Value As wsLoginInfo
        <DataMember()> _
        Public Status As wsResponse

    End Class

End Namespace
