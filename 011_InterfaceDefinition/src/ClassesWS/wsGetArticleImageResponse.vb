' Returns one wsArticleImage together with a wsResponse status; the constructor stores both
' arguments unchanged.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsGetArticleImageResponse

        Sub New(ByVal v As wsArticleImage, ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub
        <DataMember()> _
        Public Value As wsArticleImage
        <DataMember()> _
        Public Status As wsResponse

    End Class

End Namespace
