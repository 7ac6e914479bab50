' Stand-in for Infragistics.Win.UltraWinTree: the column layout settings and enumerations of a
' tree with columns (024's brand selection), written from what the project's files call. The
' settings are kept; the tree shows its nodes as a Windows Forms TreeView.
Imports System.Drawing

Namespace Infragistics.Win.UltraWinTree
    Public Enum AutoFitColumns
        None = 0 : ResizeAllColumns : ExtendLastColumn
    End Enum
    Public Enum AllowCellEdit
        [Default] = 0 : Disabled : [ReadOnly] : Full
    End Enum
    Public Enum ColumnAutoSizeMode
        [Default] = 0 : None : VisibleNodes : AllNodes : AllNodesWithDescendants
    End Enum
    Public Enum LayoutSizing
        [Default] = 0 : None : Horizontal : Vertical : Both
    End Enum
    Public Enum AllowAutoDragExpand
        [Default] = 0 : ExpandOnDragHover : ExpandOnDragHoverWhenExpansionIndicatorVisible : DoNotExpand
    End Enum
    Public Enum CellClickAction
        [Default] = 0 : ActivateCell : EditCell : SelectNodeOnly : ActivateNodeOnly
    End Enum
    Public Enum ShowEditorButtons
        [Default] = 0 : Always : ActiveAndHotTracked : Active : Never
    End Enum
    Public Enum SortType
        [Default] = 0 : None : Ascending : Descending
    End Enum
    Public Enum ViewStyle
        [Default] = 0 : Standard : Grid : FreeForm : OutlookExpress
    End Enum
    Public Class UltraTreeNodeColumnLayoutInfo
        Public Property MinimumCellSize As Size
        Public Property MinimumLabelSize As Size
        Public Property PreferredCellSize As Size
        Public Property PreferredLabelSize As Size
        Public Property SpanX As Integer
        Public Property SpanY As Integer
        Public Property AllowCellSizing As LayoutSizing
    End Class
    ''' <summary>A node's cell in a column of the tree's column set.</summary>
    Public Class UltraTreeNodeCell
        Public Property Value As Object
        Public Property Appearance As New Appearance
        Public Property AllowEdit As AllowCellEdit
    End Class
    ''' <summary>A node's cells by column key; a cell is made when its key is first used.</summary>
    Public Class UltraTreeNodeCellsCollection
        Private ReadOnly _cells As New Dictionary(Of String, UltraTreeNodeCell)(StringComparer.OrdinalIgnoreCase)
        Default Public ReadOnly Property Item(key As String) As UltraTreeNodeCell
            Get
                Dim c As UltraTreeNodeCell = Nothing
                If Not _cells.TryGetValue(key, c) Then
                    c = New UltraTreeNodeCell
                    _cells(key) = c
                End If
                Return c
            End Get
        End Property
    End Class
End Namespace
