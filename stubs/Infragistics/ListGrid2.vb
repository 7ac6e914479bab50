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
    ''' <summary>The rows fixed at the top of a rows collection.</summary>
    Public Class FixedRowsCollection
        Inherits List(Of UltraGridRow)
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinListView
    Public Enum Sorting
        None = 0 : Ascending : Descending
        [Default] = None
    End Enum
    Public Module GroupsCollectionExtensions
        ''' <summary>True when the list has a group with this key.</summary>
        <System.Runtime.CompilerServices.Extension>
        Public Function Exists(groups As GroupsCollection, key As String) As Boolean
            Return groups(key) IsNot Nothing
        End Function
    End Module
End Namespace

Namespace Infragistics.Win
    Public Enum BackHatchStyle
        [Default] = 0 : None : Horizontal : Vertical : Cross : ForwardDiagonal : BackwardDiagonal : DiagonalCross
    End Enum
End Namespace
