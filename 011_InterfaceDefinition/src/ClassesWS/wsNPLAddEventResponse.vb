' Returns the integer IDEvent of an added event, instead of a Value member, together with a
' wsResponse status.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsNPLAddEventResponse

        Sub New(ByVal id_event As Integer, ByVal s As wsResponse)
            IDEvent = id_event
            Status = s
        End Sub
        <DataMember()> _
        Public IDEvent As Integer
        <DataMember()> _
        Public Status As wsResponse

    End Class

End Namespace
