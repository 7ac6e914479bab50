' Stand-in for Infragistics.Win.UltraWinTree's node cells (the columns of a tree whose nodes show
' several values, UltraTreeNodeCell) and its CellValueChanged event, written from what the
' project's files call. A cell holds its value; an edit (EnterEditMode, a text box on the tree,
' ended by Enter or by leaving it, or ExitEditMode) turns the text into the column's DataType
' (empty text: DBNull), raises the tree's CellValueChanged with that value and then stores it.
' Values set in code (Value, SetCellValue) raise nothing. Also the cells' edit-mode event
' arguments, and the grid's group-by box and load styles and column scroll regions.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinTree
    Public Class UltraTreeNodeCell
        Private ReadOnly _key As String
        Private _editor As TextBox
        Friend Sub New(node As UltraTreeNode, key As String)
            Me.Node = node
            _key = key
        End Sub
        Public ReadOnly Property Node As UltraTreeNode
        Public ReadOnly Property Key As String
            Get
                Return _key
            End Get
        End Property
        Public Property Value As Object = DBNull.Value
        Public Property Appearance As New Appearance
        Public Property Tag As Object
        Public Property AllowEdit As AllowCellEdit
        Public ReadOnly Property Column As UltraTreeNodeColumn
            Get
                Dim t = Node.Control
                ' Only the tree's root column set is searched here. A key missing there gives a
                ' new column on every call, carrying just the key and no DataType, so an edit in
                ' that cell keeps plain text. In the library, a cell's column is the one in the
                ' column set its node uses.
                If t IsNot Nothing AndAlso t.ColumnSettings.RootColumnSet.Columns.Exists(_key) Then Return t.ColumnSettings.RootColumnSet.Columns(_key)
                Return New UltraTreeNodeColumn With {.Key = _key}
            End Get
        End Property
        Public ReadOnly Property IsInEditMode As Boolean
            Get
                Return _editor IsNot Nothing
            End Get
        End Property
        Public Sub EnterEditMode()
            Dim t = Node.Control
            If t Is Nothing OrElse _editor IsNot Nothing Then Return
            ' The edit box is a plain TextBox laid over the node's whole Bounds, not over the
            ' cell's own area. It holds the value's text whatever editor the column would use in
            ' the library.
            _editor = New TextBox With {.Text = If(IsDBNull(Value) OrElse Value Is Nothing, "", CStr(Value)), .Bounds = Node.Bounds}
            AddHandler _editor.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter Then ExitEditMode()
            AddHandler _editor.Leave, Sub() ExitEditMode()
            t.Controls.Add(_editor)
            _editor.Focus()
        End Sub
        ''' <summary>The text box of the edit under way, or Nothing.</summary>
        Public ReadOnly Property Editor As TextBox
            Get
                Return _editor
            End Get
        End Property
        Public Sub ExitEditMode()
            If _editor Is Nothing Then Return
            Dim ed = _editor
            _editor = Nothing
            Dim v As Object = DBNull.Value
            If ed.Text.Trim <> "" Then
                Dim dt = Column.DataType
                v = If(dt Is Nothing OrElse dt Is GetType(String), CObj(ed.Text), Convert.ChangeType(ed.Text.Trim, dt))
            End If
            ed.Parent?.Controls.Remove(ed)
            ed.Dispose()
            If Not Equals(v, Value) Then
                _pending = v
                Node.Control?.OnCellValueChanged(New CellValueChangedEventArgs(Me, v))
                _pending = Nothing
                Value = v
            End If
        End Sub
        ''' <summary>The edited value that CellValueChanged reports and the node's Update commits.</summary>
        Private _pending As Object
        Friend Sub CommitPending()
            If _pending IsNot Nothing Then Value = _pending
        End Sub
        Public Sub BeginEdit()
            EnterEditMode()
        End Sub
        ''' <summary>Ends the edit: Cancel drops the typed text, otherwise as ExitEditMode.</summary>
        Public Sub EndEdit(cancel As Boolean)
            If cancel AndAlso _editor IsNot Nothing Then
                Dim ed = _editor
                _editor = Nothing
                ed.Parent?.Controls.Remove(ed)
                ed.Dispose()
            End If
            ExitEditMode()
        End Sub
    End Class

    Public Class UltraTreeNodeColumnLayoutInfo
        Public Property PreferredCellSize As Size
        Public Property PreferredLabelSize As Size
        Public Property SpanX As Integer
        Public Property SpanY As Integer
        Public Property OriginX As Integer
        Public Property OriginY As Integer
        Public Property LabelPosition As Object
        Public Property MinimumCellSize As Size
        Public Property MinimumLabelSize As Size
        Public Property AllowCellSizing As LayoutSizing
    End Class
    Public Enum AllowAutoDragExpand
        [Default] = 0 : ExpandOnDragHover : ExpandOnDragHoverWhenExpansionIndicatorVisible : Never : None
    End Enum
    Public Enum AllowCellEdit
        [Default] = 0 : Disabled : [ReadOnly] : AllowedIfNoDescendants : Full
    End Enum
    Public Enum AutoFitColumns
        None = 0 : ResizeAllColumns : ExtendLastColumn : [Default]
    End Enum
    Public Enum ButtonDisplayStyle
        [Default] = 0 : Always : OnMouseEnter : OnCellActivate : OnRowActivate : Never
    End Enum
    Public Enum CellClickAction
        [Default] = 0 : ActivateCell : EditCell : SelectNodeOnly : EditCellAndSelectText
    End Enum
    Public Enum ColumnAutoSizeMode
        [Default] = 0 : None : VisibleNodes : AllNodes : AllNodesWithDescendants : VisibleRows
        ' Sirka podle sourozeneckych uzlu (052 frmFakturace_Dobropisy).
        SiblingNodesOnly
    End Enum
    Public Enum LayoutSizing
        [Default] = 0 : None : Horizontal : Vertical : Both : Resizable : Synchronized
    End Enum
    Public Enum ShowEditorButtons
        [Default] = 0 : Always : ActiveAndHotTracked : ActiveNode : ForSelectedNode : ForSelectedNodeRegardlessOfFocus : ActiveAndMouseEnter : MouseEnterElement : Never
        MouseEnter = MouseEnterElement
    End Enum
    Public Enum SortType
        [Default] = 0 : None : Ascending : Descending
    End Enum
    Public Enum ViewStyle
        [Default] = 0 : Standard : FreeForm : Grid : OutlookExpress
    End Enum

    Public Class UltraTreeNodeCellsCollection
        Private ReadOnly _node As UltraTreeNode
        Private ReadOnly _cells As New Dictionary(Of String, UltraTreeNodeCell)(StringComparer.OrdinalIgnoreCase)
        Friend Sub New(node As UltraTreeNode)
            _node = node
        End Sub
        Default Public ReadOnly Property Item(key As String) As UltraTreeNodeCell
            Get
                Dim c As UltraTreeNodeCell = Nothing
                If Not _cells.TryGetValue(key, c) Then
                    c = New UltraTreeNodeCell(_node, key)
                    _cells(key) = c
                End If
                Return c
            End Get
        End Property
        Default Public ReadOnly Property Item(column As UltraTreeNodeColumn) As UltraTreeNodeCell
            Get
                Return Item(column.Key)
            End Get
        End Property
        ''' <summary>Stores the edited values that are being reported as changed (the node's Update).</summary>
        Friend Sub CommitPending()
            For Each c In _cells.Values
                c.CommitPending()
            Next
        End Sub
    End Class

    Public Class CellEventArgs : Inherits EventArgs
        Public Sub New(cell As UltraTreeNodeCell)
            Me.Cell = cell
        End Sub
        Public ReadOnly Property Cell As UltraTreeNodeCell
    End Class
    Public Class CellValueChangedEventArgs : Inherits CellEventArgs
        Public Sub New(cell As UltraTreeNodeCell, currentValue As Object)
            MyBase.New(cell)
            Me.CurrentValue = currentValue
        End Sub
        Public ReadOnly Property CurrentValue As Object
        Public ReadOnly Property Node As UltraTreeNode
            Get
                Return Cell.Node
            End Get
        End Property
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

    Public Enum NodeConnectorStyle
        [Default] = 0 : None : Dotted : Solid : Dashed : Inset : Raised
    End Enum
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


