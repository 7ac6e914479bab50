' Stand-in for members of the Infragistics tree (Infragistics.Win.UltraWinTree: column sets and
' their label layout, node overrides), the track bar's click action, the combo editor's checked
' list settings and the explorer bar group's item settings, written from what 052's delivery-note,
' receipt and invoicing screens call (and the list view's items added by key, its first selected item). Layout values are kept; the tree shows its root column set.
Imports System.Windows.Forms

Namespace Infragistics.Win
    Public Enum CheckStyle
        None = 0 : CheckBox : TriStateCheckBox
    End Enum
    Public Enum EditorWithComboValueSource
        [Default] = 0 : SelectedItem : CheckedItems
    End Enum
    Public Enum ItemCheckArea
        [Default] = 0 : CheckBox : Item
    End Enum
    ''' <summary>The checked-list settings of a combo editor.</summary>
    Public Class CheckedListSettings
        Public Property CheckBoxStyle As CheckStyle
        Public Property EditorValueSource As EditorWithComboValueSource
        Public Property ItemCheckArea As ItemCheckArea
        Public Property ListSeparator As String = ", "
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinTree
    Public Enum NodeLayoutLabelPosition
        [Default] = 0 : None : Top : Bottom : Left : Right : LabelOnly
    End Enum
    Public Enum NodeLayoutLabelStyle
        [Default] = 0 : Separate : WithCellData
    End Enum
    ''' <summary>The column sets of a tree, by key.</summary>
    Public Class TreeColumnSetsCollection
        Inherits KeyedItems(Of UltraTreeColumnSet)
    End Class
    Partial Public Class UltraTreeColumnSettings
        Public Property AutoGenerateColumnSets As Boolean = True
        Public Property LabelPosition As NodeLayoutLabelPosition
        Public Property LabelStyle As NodeLayoutLabelStyle
        Public ReadOnly Property ColumnSets As New TreeColumnSetsCollection
    End Class
    Partial Public Class UltraTreeColumnSet
        Public Property HeaderStyle As HeaderStyle
        Public Property LabelPosition As NodeLayoutLabelPosition
        Public Property LabelStyle As NodeLayoutLabelStyle
    End Class
    Partial Public Class UltraTreeNodeColumn
        Public Property SortType As SortType
    End Class
    Partial Public Class UltraTreeNodeColumnLayoutInfo
        Public Property AllowLabelSizing As LayoutSizing
    End Class
    Partial Public Class Override
        Public Property ReserveCheckBoxSpace As DefaultableBoolean
        Public Property ShowColumns As DefaultableBoolean
        Public Property ColumnSet As UltraTreeColumnSet
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinEditors
    Public Enum TrackClickAction
        [Default] = 0 : None : SmallChange : LargeChange : MoveToPoint : Position
    End Enum
    Partial Public Class UltraTrackBar
        Public Property TrackClickAction As TrackClickAction
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinExplorerBar
    Partial Public Class ItemSettings
        Public Property Enabled As DefaultableBoolean
        Public Property MaxLines As Integer
    End Class
    Partial Public Class UltraExplorerBarGroup
        Public ReadOnly Property ItemSettings As New ItemSettings
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinListView
    Partial Public Class SelectedItemsCollection
        ''' <summary>The first selected item.</summary>
        Public Function First() As UltraListViewItem
            Return Me(0)
        End Function
        ''' <summary>The last selected item.</summary>
        Public Function Last() As UltraListViewItem
            Return Selected().Last
        End Function
    End Class
End Namespace
