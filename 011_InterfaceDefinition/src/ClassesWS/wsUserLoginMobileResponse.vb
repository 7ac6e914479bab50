' Returns one wsUserLoginMobile together with a wsResponse status; the constructor stores both
' references unchanged.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsUserLoginMobileResponse

        Sub New(ByVal v As wsUserLoginMobile, ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub
        <DataMember()> _
        Public Value As wsUserLoginMobile
        <DataMember()> _
        Public Status As wsResponse

    End Class

End Namespace
