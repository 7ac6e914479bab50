' Returns the service version as a plain String Value together with a wsResponse status.
Imports System.Runtime.Serialization

Namespace ClassesWS   
    <DataContract()> _
    Public Class wsResponseServiceVersion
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
