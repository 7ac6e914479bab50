' Stand-in for Infragistics (Infragistics.Win): event arguments of the tree's cells (trees with
' column sets), the list view's check-state change and the grid's group-by rows.

Namespace Infragistics.Win.UltraWinTree

    ''' <summary>One cell of a node in a tree with a column set.</summary>
    Public Class UltraTreeNodeCell
        Public Sub New(node As UltraTreeNode, column As UltraTreeNodeColumn)
            Me.Node = node
            Me.Column = column
        End Sub
        Public ReadOnly Property Node As UltraTreeNode
        Public ReadOnly Property Column As UltraTreeNodeColumn
        Public ReadOnly Property Key As String
            Get
                Return If(Column Is Nothing, "", Column.Key)
            End Get
        End Property
        Public Property Value As Object
        Public Property Tag As Object
    End Class

    Public Class BeforeCellEnterEditModeEventArgs : Inherits System.ComponentModel.CancelEventArgs
        Public Sub New(cell As UltraTreeNodeCell)
            Me.Cell = cell
        End Sub
        Public ReadOnly Property Cell As UltraTreeNodeCell
        Public ReadOnly Property Node As UltraTreeNode
            Get
                Return Cell.Node
            End Get
        End Property
    End Class

    Public Class BeforeCellExitEditModeEventArgs : Inherits BeforeCellEnterEditModeEventArgs
        Public Sub New(cell As UltraTreeNodeCell)
            MyBase.New(cell)
        End Sub
    End Class

    Public Class AfterCellExitEditModeEventArgs : Inherits EventArgs
        Public Sub New(cell As UltraTreeNodeCell)
            Me.Cell = cell
        End Sub
        Public ReadOnly Property Cell As UltraTreeNodeCell
        Public ReadOnly Property Node As UltraTreeNode
            Get
                Return Cell.Node
            End Get
        End Property
    End Class

    Public Class CellValueChangedEventArgs : Inherits AfterCellExitEditModeEventArgs
        Public Sub New(cell As UltraTreeNodeCell, currentValue As Object)
            MyBase.New(cell)
            Me.CurrentValue = currentValue
        End Sub
        Public ReadOnly Property CurrentValue As Object
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinListView

    Public Class ItemCheckStateChangedEventArgs : Inherits EventArgs
        Public Sub New(item As UltraListViewItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As UltraListViewItem
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinGrid

    Public Class InitializeGroupByRowEventArgs : Inherits EventArgs
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
    End Class

End Namespace
