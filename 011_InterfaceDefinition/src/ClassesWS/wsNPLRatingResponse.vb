' Returns a list of wsNPLRating entries with a wsResponse status, both stored by reference exactly
' as passed in.
Imports System.Runtime.Serialization
Imports System.Collections.Generic

Namespace ClassesWS
    <DataContract()> _
    Public Class wsNPLRatingResponse

        Sub New(ByVal v As List(Of wsNPLRating), ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub
        <DataMember()> _
        Public Value As List(Of wsNPLRating)
        <DataMember()> _
        Public Status As wsResponse

    End Class

End Namespace
