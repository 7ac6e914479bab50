' Returns a list of wsNMAVersionCheck entries with a wsResponse status; because the list reference
' is stored, later changes to that list show in Value.
Imports System.Runtime.Serialization
Imports System.Collections.Generic

Namespace ClassesWS
    <DataContract()> _
    Public Class wsNMAVersionCheckResponse

        Sub New(ByVal v As List(Of wsNMAVersionCheck), ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub
        <DataMember()> _
        Public Value As List(Of wsNMAVersionCheck)
        <DataMember()> _
        Public Status As wsResponse

    End Class

End Namespace
