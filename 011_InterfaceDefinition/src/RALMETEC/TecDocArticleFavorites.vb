' Favourite-article list that can give each entry as a text key built from its three IDs.
Namespace RALMETEC
''' <summary>
''' Seznam oblibených artiklů
''' </summary>
<Serializable()> _
Public Class TecDocArticleFavorites
    Inherits List(Of TecDocArticleFavorite)
    ''' <summary>
    ''' Seznam klíčů artiklů
    ''' </summary>
    Public ReadOnly Property KeyList() As List(Of String)
        Get
            ' Builds a new list on each read, with keys of the form "partner_node_brand": partner
            ' 5, node 1000 and brand 7 give "5_1000_7".
            Dim l As New List(Of String)
            For Each tecDocArticleFavorite As TecDocArticleFavorite In Me
                l.Add(tecDocArticleFavorite.PartnerID & "_" & tecDocArticleFavorite.NodeID & "_" & tecDocArticleFavorite.BrandID)
            Next
            Return l
        End Get
    End Property
End Class
End Namespace
