' Stand-in for Infragistics.Win.UltraWinListView: an item's sub-items by position (Index, SubItems(index),
' For Each over SubItems), a copy of an item (Clone) and unselecting one item (SelectedItems.Remove).
Namespace Infragistics.Win.UltraWinListView

    Partial Public Class UltraListViewSubItem
        ''' <summary>Position among the item's sub-items (0 is the first after the main column).</summary>
        Public Property Index As Integer
    End Class

    Partial Public Class SubItemsCollection
        Implements IEnumerable
        ''' <summary>The sub-items in order, each with its Index.</summary>
        Private Function All() As List(Of UltraListViewSubItem)
            Dim b As ListViewItem = _owner
            Dim r = b.SubItems.Cast(Of ListViewItem.ListViewSubItem).OfType(Of UltraListViewSubItem).ToList
            For i = 0 To r.Count - 1
                r(i).Index = i
            Next
            Return r
        End Function
        ''' <summary>The sub-item at this position; missing ones up to it are made empty.</summary>
        Default Public ReadOnly Property Item(index As Integer) As UltraListViewSubItem
            Get
                Dim r = All()
                Dim b As ListViewItem = _owner
                While r.Count <= index
                    Dim s As New UltraListViewSubItem With {.Index = r.Count}
                    b.SubItems.Add(s) : r.Add(s)
                End While
                Return r(index)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return All().GetEnumerator
        End Function
    End Class

    Partial Public Class UltraListViewItem
        ''' <summary>A new item with the same key, value, tag and sub-items (by key and value).</summary>
        Public Overrides Function Clone() As Object
            Dim c As New UltraListViewItem With {.Key = Key, .Value = Value, .Tag = Tag}
            Dim b As ListViewItem = c
            For Each s As UltraListViewSubItem In SubItems
                b.SubItems.Add(New UltraListViewSubItem With {.Name = s.Name, .Value = s.Value})
            Next
            Return c
        End Function
    End Class

    Partial Public Class SelectedItemsCollection
        ''' <summary>Unselects the item; it stays in the list.</summary>
        Public Sub Remove(item As UltraListViewItem)
            item.Selected = False
        End Sub
    End Class

End Namespace
