' Pairs a list of article ID and version entries with a wsResponse status; the constructor stores
' both references as given, so a Nothing list stays Nothing.
Imports System.Runtime.Serialization
Imports System.Collections.Generic

Namespace ClassesWS
    <DataContract()> _
    Public Class wsCheckNewArticlesResponse

        Sub New(ByVal v As List(Of wsArticleVersion), ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub
        <DataMember()> _
        Public Value As List(Of wsArticleVersion)
        <DataMember()> _
        Public Status As wsResponse

    End Class

End Namespace
