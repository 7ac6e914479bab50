' Returns a list of wsNMAUser records with a wsResponse status, both stored exactly as they were
' handed to the constructor.
Imports System.Runtime.Serialization
Imports System.Collections.Generic

Namespace ClassesWS
    <DataContract()> _
    Public Class wsNMAUsersResponse

        Sub New(ByVal v As List(Of wsNMAUser), ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub
        <DataMember()> _
        Public Value As List(Of wsNMAUser)
        <DataMember()> _
        Public Status As wsResponse

    End Class

End Namespace
