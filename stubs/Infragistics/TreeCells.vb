' Stand-in for Infragistics (Infragistics.Win): event arguments of the tree's cells (trees with
' column sets); grid group-by box and load styles, column scroll regions.

Namespace Infragistics.Win.UltraWinTree

    Public Enum AllowCellEdit
        [Default] = 0 : Disabled : [ReadOnly] : Full
    End Enum
    Public Enum ButtonDisplayStyle
        [Default] = 0 : Always : OnMouseEnter : OnCellActivate : Never
    End Enum
    Public Enum ColumnAutoSizeMode
        [Default] = 0 : None : VisibleNodes : AllNodes : VisibleRows
    End Enum
    Public Enum LayoutSizing
        [Default] = 0 : None : Resizable : Synchronized
    End Enum
    Public Enum AllowAutoDragExpand
        [Default] = 0 : None : ExpandOnDragHover : ExpandOnDragHoverWhenExpansionIndicatorVisible
    End Enum
    Public Enum AutoFitColumns
        [Default] = 0 : None : ResizeAllColumns : ExtendLastColumn
    End Enum
    Public Enum CellClickAction
        [Default] = 0 : ActivateCell : EditCell : SelectNodeOnly : EditCellAndSelectText
    End Enum
    Public Enum NodeConnectorStyle
        [Default] = 0 : None : Dotted : Solid : Dashed : Inset : Raised
    End Enum
    Public Enum ShowEditorButtons
        [Default] = 0 : Always : ActiveAndMouseEnter : MouseEnterElement : Never
    End Enum
    Public Enum SortType
        [Default] = 0 : None : Ascending : Descending
    End Enum
    Public Enum ViewStyle
        [Default] = 0 : Standard : OutlookExpress : FreeForm : Grid
    End Enum

    ''' <summary>Where a column sits in the node's row layout; kept, the tree shows no cell layout.</summary>
    Public Class UltraTreeNodeColumnLayoutInfo
        Public Property OriginX As Integer
        Public Property OriginY As Integer
        Public Property SpanX As Integer
        Public Property SpanY As Integer
        Public Property PreferredCellSize As Size
        Public Property PreferredLabelSize As Size
        Public Property MinimumCellSize As Size
        Public Property MinimumLabelSize As Size
        Public Property AllowCellSizing As LayoutSizing
    End Class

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
        Public ReadOnly Property Column As UltraTreeNodeColumn
            Get
                Return Cell.Column
            End Get
        End Property
        ''' <summary>The cell's editor: its Value is the value being entered.</summary>
        Public ReadOnly Property Editor As Object
            Get
                Return Cell
            End Get
        End Property
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinGrid

    Public Enum GroupByBoxStyle
        [Default] = 0 : Full : Compact
    End Enum
    Public Enum LoadStyle
        [Default] = 0 : PreloadRows : LoadOnDemand
    End Enum

    ''' <summary>A column scroll region of the designer (its width).</summary>
    Public Class ColScrollRegion
        Public Sub New(width As Integer)
            Me.Width = width
        End Sub
        Public Property Width As Integer
    End Class

End Namespace

