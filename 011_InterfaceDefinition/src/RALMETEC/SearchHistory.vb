' Keeps search history items in a VB Collection keyed by each item's ID as text. An item whose ID
' is already present is skipped, and Item reads one-based.
Namespace RALMETEC
<Serializable()>
Public Class SearchHistory
    Private iList As New Collection

    Public ReadOnly Property Count() As Integer
        Get
            Return iList.Count
        End Get
    End Property

    Public Sub Add(ByVal Item As SearchHistoryItem)
        If Not iList.Contains(CStr(Item.ID)) Then iList.Add(Item, CStr(Item.ID))
    End Sub

    Default Public ReadOnly Property Item(ByVal Index As Integer) As SearchHistoryItem
        Get
            Return iList.Item(Index)
        End Get
    End Property

End Class
End Namespace
