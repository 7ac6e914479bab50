' Identifies one version of one article for WCF transfer; the constructor sets both fields and so
' replaces their -1 initializers.
Imports System.Runtime.Serialization

Namespace ClassesWS
    <DataContract()> _
    Public Class wsArticleVersion

        Sub New(ByVal article_id As Integer, ByVal article_version As Integer)
            articleID = article_id
            articleVersion = article_version
        End Sub
        <DataMember()> _
        Public articleID As Integer = -1
        <DataMember()> _
        Public articleVersion As Integer = -1

    End Class

End Namespace
