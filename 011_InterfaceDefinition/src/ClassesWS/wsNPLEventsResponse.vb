' Returns a list of wsNPLEvent records with a wsResponse status; the list is stored by reference
' and may be Nothing.
Imports System.Runtime.Serialization
Imports System.Collections.Generic

Namespace ClassesWS
    <DataContract()> _
    Public Class wsNPLEventsResponse

        Sub New(ByVal v As List(Of wsNPLEvent), ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub
        <DataMember()> _
        Public Value As List(Of wsNPLEvent)
        <DataMember()> _
        Public Status As wsResponse

    End Class

End Namespace
