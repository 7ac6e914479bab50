' Stand-in for more event arguments of Infragistics' list view (Infragistics.Win.UltraWinListView)
' and grid (Infragistics.Win.UltraWinGrid), written from what the project's files call.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinListView
    Public Class ItemCheckStateChangedEventArgs : Inherits EventArgs
        Public Sub New(item As UltraListViewItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As UltraListViewItem
    End Class
    Public Class ItemActivatingEventArgs : Inherits CancelEventArgs
        Public Sub New(item As UltraListViewItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As UltraListViewItem
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinGrid
    Public Class InitializeGroupByRowEventArgs : Inherits EventArgs
        Public Sub New(row As UltraGridRow, reInitialize As Boolean)
            Me.Row = row : Me.ReInitialize = reInitialize
        End Sub
        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property ReInitialize As Boolean
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinGrid
    ''' <summary>The rows fixed at the top of a rows collection.</summary>
    Public Class FixedRowsCollection
        Inherits List(Of UltraGridRow)
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinListView
    Public Enum Sorting
        None = 0 : Ascending : Descending
    End Enum
    ''' <summary>The groups of a list view, by key: the list view's own ListViewGroups.</summary>
    Public Class UltraListViewGroupsCollection
        Implements IEnumerable
        Private ReadOnly _base As ListViewGroupCollection
        Friend Sub New(b As ListViewGroupCollection)
            _base = b
        End Sub
        Default Public ReadOnly Property Item(key As String) As ListViewGroup
            Get
                Return _base(key)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _base.Count
            End Get
        End Property
        Public Function Add(key As String, text As String) As ListViewGroup
            Return _base(_base.Add(New ListViewGroup(key, text)))
        End Function
        Public Function Exists(key As String) As Boolean
            Return _base(key) IsNot Nothing
        End Function
        Public Sub Clear()
            _base.Clear()
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _base.GetEnumerator
        End Function
    End Class
End Namespace

Namespace Infragistics.Win
    Public Enum BackHatchStyle
        [Default] = 0 : None : Horizontal : Vertical : Cross : ForwardDiagonal : BackwardDiagonal : DiagonalCross
    End Enum
End Namespace
