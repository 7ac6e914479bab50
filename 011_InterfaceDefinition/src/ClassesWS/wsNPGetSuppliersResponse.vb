' Returns the supplier data as one String Value plus a wsResponse status, leaving any structure
' inside the string to the caller.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsNPGetSuppliersResponse

        Sub New(ByVal v As String, ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub
        <DataMember()> _
        Public Value As String
        <DataMember()> _
        Public Status As wsResponse

    End Class

End Namespace
