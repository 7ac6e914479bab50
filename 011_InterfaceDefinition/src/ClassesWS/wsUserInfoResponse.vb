' Returns one wsUserInfo together with a wsResponse status, storing both constructor arguments
' unchanged.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsUserInfoResponse

        Sub New(ByVal v As wsUserInfo, ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub
        <DataMember()> _
        Public Value As wsUserInfo
        <DataMember()> _
        Public Status As wsResponse

    End Class

End Namespace
