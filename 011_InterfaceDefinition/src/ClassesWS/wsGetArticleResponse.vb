' Returns one wsArticle together with a wsResponse status, storing both constructor arguments as
' the serialized Value and Status members.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsGetArticleResponse

        Sub New(ByVal v As wsArticle, ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub
        <DataMember()> _
        Public Value As wsArticle
        <DataMember()> _
        Public Status As wsResponse

    End Class

End Namespace
