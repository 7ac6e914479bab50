' Stand-in for the smaller Infragistics namespaces the project's files call: UltraWinTabbedMdi,
' UltraWinTree, UltraWinListView, UltraWinExplorerBar, UltraWinDock, UltraWinProgressBar,
' UltraActivityIndicator, AppStyling, UltraWinDataSource and UltraWinToolTip. Each control is the like Windows
' Forms control and shows its items.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinTabbedMdi
    Public Enum MdiClientBorderStyle
        [Default] = 0 : None : Line : Inset
        RaisedBevel
    End Enum
    Public Class MdiTabGroupSettings
        Public Property TabStyle As UltraWinTabs.TabStyle
        Public Property TabSizing As UltraWinTabs.TabSizing
        Public Property ShowCloseButton As DefaultableBoolean
        Public Property TabAreaAppearance As New Appearance
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property CloseButtonLocation As UltraWinTabs.TabCloseButtonLocation
        Public Property MaxTabWidth As Integer
        Public Property ShowButtonSeparators As DefaultableBoolean
        Public Property ShowTabListButton As DefaultableBoolean
        Public Property SpaceAfterTabs As DefaultableInteger
        Public Property SpaceBeforeTabs As DefaultableInteger
        Public Property TabButtonStyle As UIElementButtonStyle
        Public Property TabHeight As Integer
        Public Property TabPadding As Size
    End Class
    Public Class MdiTabSettings
        Public Property TabAppearance As New Appearance
        Public Property SelectedTabAppearance As New Appearance
        Public Property AllowClose As DefaultableBoolean
        Public Property ActiveTabAppearance As New Appearance
        Public Property HotTrackTabAppearance As New Appearance
        Public Property CloseButtonVisibility As UltraWinTabs.TabCloseButtonVisibility
        Public Property DisplayFormIcon As DefaultableBoolean
        Public Property HotTrack As DefaultableBoolean
        Public Property TabCloseAction As MdiTabCloseAction
    End Class
    Public Enum MdiTabCloseAction
        [Default] = 0 : Close : Hide : None
    End Enum
    Public Class MdiTab
        Friend Sub New(form As Form, manager As UltraTabbedMdiManager)
            Me.Form = form : Me.Manager = manager
        End Sub
        Public ReadOnly Property Form As Form
        Friend ReadOnly Manager As UltraTabbedMdiManager
        Public Property Text As String
            Get
                Return Form.Text
            End Get
            Set(value As String)
                Form.Text = value
            End Set
        End Property
        Public Property Key As String = ""
        Public Property Tag As Object
        Public ReadOnly Property Settings As New MdiTabSettings
        Public ReadOnly Property IsFormActive As Boolean
            Get
                Return Form.MdiParent IsNot Nothing AndAlso Form.MdiParent.ActiveMdiChild Is Form
            End Get
        End Property
        Public Sub Activate()
            Form.Activate()
        End Sub
        ''' <summary>
        ''' Settings.TabCloseAction is not read in this stub, so Close always closes the form,
        ''' unlike Infragistics, where the tab's close action decides whether it closes, hides or
        ''' does nothing.
        ''' </summary>
        Public Sub Close()
            Form.Close()
        End Sub
    End Class
    Public Class MdiTabEventArgs : Inherits EventArgs
        Public Sub New(tab As MdiTab)
            Me.Tab = tab
        End Sub
        Public ReadOnly Property Tab As MdiTab
    End Class
    Public Class CancelableMdiTabEventArgs : Inherits CancelEventArgs
        Public Sub New(tab As MdiTab)
            Me.Tab = tab
        End Sub
        Public ReadOnly Property Tab As MdiTab
    End Class

    ''' <summary>Follows the MDI children of a form as tabs and raises the tab events for them.</summary>
    Public Class UltraTabbedMdiManager
        Inherits Component
        Implements ISupportInitialize
        Public Event InitializeTab As EventHandler(Of MdiTabEventArgs)
        Public Event TabSelecting As EventHandler(Of CancelableMdiTabEventArgs)
        Public Event TabSelected As EventHandler(Of MdiTabEventArgs)
        Public Event TabActivated As EventHandler(Of MdiTabEventArgs)
        Public Event TabClosing As EventHandler(Of CancelableMdiTabEventArgs)
        Public Event TabClosed As EventHandler(Of MdiTabEventArgs)
        Private ReadOnly _tabs As New Dictionary(Of Form, MdiTab)
        Private _parent As Form
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Property BorderStyle As MdiClientBorderStyle
        Public ReadOnly Property TabGroupSettings As New MdiTabGroupSettings
        Public ReadOnly Property TabSettings As New MdiTabSettings
        Public Property ViewStyle As Integer
        Public Property UseAppStyling As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property Appearance As New Appearance
        Public Property MdiParent As Form
            Get
                Return _parent
            End Get
            Set(value As Form)
                If _parent IsNot Nothing Then RemoveHandler _parent.MdiChildActivate, AddressOf ChildActivated
                _parent = value
                If value IsNot Nothing Then AddHandler value.MdiChildActivate, AddressOf ChildActivated
            End Set
        End Property
        Public ReadOnly Property Tabs As List(Of MdiTab)
            Get
                Return _tabs.Values.ToList
            End Get
        End Property
        Public Function TabFromForm(form As Form) As MdiTab
            Dim t As MdiTab = Nothing
            If form IsNot Nothing Then _tabs.TryGetValue(form, t)
            Return t
        End Function
        Public ReadOnly Property ActiveTab As MdiTab
            Get
                Return TabFromForm(_parent?.ActiveMdiChild)
            End Get
        End Property
        ''' <summary>
        ''' In this stub a tab is made and InitializeTab raised only when a child is first
        ''' activated, so Tabs and TabFromForm leave out children never activated, unlike
        ''' Infragistics, which makes the tab as soon as the child form is shown.
        ''' </summary>
        Private Sub ChildActivated(sender As Object, e As EventArgs)
            Dim f = _parent.ActiveMdiChild
            If f Is Nothing Then Return
            Dim t As MdiTab = Nothing
            If Not _tabs.TryGetValue(f, t) Then
                t = New MdiTab(f, Me)
                _tabs(f) = t
                AddHandler f.FormClosing, Sub(s, ce)
                                              Dim c As New CancelableMdiTabEventArgs(t)
                                              RaiseEvent TabClosing(Me, c)
                                              If c.Cancel Then ce.Cancel = True
                                          End Sub
                AddHandler f.FormClosed, Sub()
                                             _tabs.Remove(f)
                                             RaiseEvent TabClosed(Me, New MdiTabEventArgs(t))
                                         End Sub
                RaiseEvent InitializeTab(Me, New MdiTabEventArgs(t))
            End If
            ' Cancel set by a TabSelecting handler is ignored in this stub: TabSelected and
            ' TabActivated are always raised after it, unlike Infragistics, where cancelling stops
            ' the selection.
            RaiseEvent TabSelecting(Me, New CancelableMdiTabEventArgs(t))
            RaiseEvent TabSelected(Me, New MdiTabEventArgs(t))
            RaiseEvent TabActivated(Me, New MdiTabEventArgs(t))
        End Sub
        ''' <summary>Raised by no tab strip here: the children's tabs are not drawn.</summary>
        Public Event InitializeContextMenu As EventHandler(Of MdiTabContextMenuEventArgs)
        ''' <summary>The designer brackets its settings with these; nothing waits for the end.</summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinTree
    Public Enum NodeStyle
        [Default] = 0 : Standard : CheckBox : CheckBoxTriState : OptionButton : Synchronized
        ExpandText
        OptionTree
    End Enum
    Public Enum UltraTreeDisplayStyle
        [Default] = 0 : Standard : WindowsVista
        Office2007
    End Enum
    Public Class NodeOverride
        Public Property NodeStyle As NodeStyle
        Public Property NodeAppearance As New Appearance
        Public Property SelectedNodeAppearance As New Appearance
        Public Property ActiveNodeAppearance As New Appearance
        Public Property HotTracking As DefaultableBoolean
        Public Property ShowExpansionIndicator As Integer
        Public Property ItemHeight As Integer
        Public Property Sort As Integer
        Public Property ColumnSet As UltraTreeColumnSet
    End Class

    ''' <summary>A node: a TreeNode whose Name is its key.</summary>
    Public Class UltraTreeNode
        Inherits TreeNode
        ''' <summary>Collapses the node and every node below it.</summary>
        Public Sub CollapseAll()
            Collapse(False)
        End Sub
        ''' <summary>The top node of the branch holding this node.</summary>
        Public ReadOnly Property RootNode As UltraTreeNode
            Get
                Dim n As UltraTreeNode = Me
                While n.Parent IsNot Nothing
                    n = n.Parent
                End While
                Return n
            End Get
        End Property
        Public Sub New()
            Nodes = New TreeNodesCollection(MyBase.Nodes)
            Cells = New UltraTreeNodeCellsCollection(Me)
        End Sub
        Public Sub New(key As String)
            Me.New()
            Name = key
        End Sub
        Public Sub New(key As String, text As String)
            Me.New(key)
            Me.Text = text
        End Sub
        Public Property Key As String
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Public Shadows ReadOnly Property Nodes As TreeNodesCollection
        Public ReadOnly Property Override As New NodeOverride
        Public ReadOnly Property LeftImages As New List(Of Object)
        Public ReadOnly Property Cells As UltraTreeNodeCellsCollection
        Public Sub SetCellValue(column As UltraTreeNodeColumn, value As Object)
            Cells(column).Value = value
        End Sub
        Public Function GetCellValue(column As UltraTreeNodeColumn) As Object
            Return Cells(column).Value
        End Function
        ''' <summary>Commits the cell values being edited and repaints the tree that shows the node.</summary>
        Public Sub Update()
            Cells.CommitPending()
            If TreeView IsNot Nothing Then TreeView.Invalidate()
        End Sub
        Public Property DataKey As Object
        ''' <summary>
        ''' Visible and Enabled are only stored in this stub; the node stays shown and usable,
        ''' unlike Infragistics, which hides or disables it.
        ''' </summary>
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property Selected As Boolean
            Get
                Return TreeView IsNot Nothing AndAlso TreeView.SelectedNode Is Me
            End Get
            Set(value As Boolean)
                If TreeView Is Nothing Then Return
                If value Then
                    TreeView.SelectedNode = Me
                ElseIf TreeView.SelectedNode Is Me Then
                    TreeView.SelectedNode = Nothing
                End If
            End Set
        End Property
        Public Property Expanded As Boolean
            Get
                Return IsExpanded
            End Get
            Set(value As Boolean)
                If value Then Expand() Else Collapse()
            End Set
        End Property
        ''' <summary>
        ''' Only Checked and Unchecked exist in this stub: setting Indeterminate unchecks the node,
        ''' unlike Infragistics, which keeps the third state for tri-state nodes.
        ''' </summary>
        Public Property CheckedState As CheckState
            Get
                Return If(Checked, CheckState.Checked, CheckState.Unchecked)
            End Get
            Set(value As CheckState)
                Checked = (value = CheckState.Checked)
            End Set
        End Property
        Public Shadows ReadOnly Property Parent As UltraTreeNode
            Get
                Return TryCast(MyBase.Parent, UltraTreeNode)
            End Get
        End Property
        Public ReadOnly Property HasNodes As Boolean
            Get
                Return Nodes.Count > 0
            End Get
        End Property
        Public ReadOnly Property Control As UltraTree
            Get
                Return TryCast(TreeView, UltraTree)
            End Get
        End Property
        Public Sub BringIntoView()
            EnsureVisible()
        End Sub
        ''' <summary>
        ''' allowScrollingToTop is ignored in this stub and the node is only scrolled into view,
        ''' unlike Infragistics, where true lets it be scrolled to the top.
        ''' </summary>
        Public Sub BringIntoView(ByVal allowScrollingToTop As Boolean)
            EnsureVisible()
        End Sub
        ''' <summary>Edits the node's text in place; the tree allows it for this edit.</summary>
        Public Shadows Sub BeginEdit()
            If TreeView IsNot Nothing Then TreeView.LabelEdit = True
            MyBase.BeginEdit()
        End Sub
        ''' <summary>
        ''' The type argument is ignored in this stub; every node below is expanded, whatever
        ''' expand-all type is passed.
        ''' </summary>
        Public Shadows Sub ExpandAll(Optional type As Object = Nothing)
            MyBase.ExpandAll()
        End Sub
    End Class

    Public Class NodeEnumerator
        Implements IEnumerator
        Private ReadOnly _items As List(Of UltraTreeNode)
        Private _i As Integer = -1
        Friend Sub New(items As IEnumerable(Of UltraTreeNode))
            _items = items.ToList
        End Sub
        Public ReadOnly Property Current As UltraTreeNode
            Get
                Return _items(_i)
            End Get
        End Property
        Private ReadOnly Property Current1 As Object Implements IEnumerator.Current
            Get
                Return Current
            End Get
        End Property
        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            _i += 1
            Return _i < _items.Count
        End Function
        Public Sub Reset() Implements IEnumerator.Reset
            _i = -1
        End Sub
    End Class

    ''' <summary>The nodes under a tree or node, reached by position or key.</summary>
    Public Class TreeNodesCollection
        Implements IEnumerable
        Private ReadOnly _base As TreeNodeCollection
        Friend Sub New(b As TreeNodeCollection)
            _base = b
        End Sub
        ' The look of the nodes in this collection (052 FrmFakturace sets their column set).
        Public ReadOnly Property Override As New NodeOverride
        Default Public ReadOnly Property Item(indexOrKey As Object) As UltraTreeNode
            Get
                If TypeOf indexOrKey Is String Then Return CType(_base(CStr(indexOrKey)), UltraTreeNode)
                Return CType(_base(CInt(indexOrKey)), UltraTreeNode)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _base.Count
            End Get
        End Property
        Public Function Add(node As UltraTreeNode) As UltraTreeNode
            _base.Add(node)
            Return node
        End Function
        Public Function Add(key As String, text As String) As UltraTreeNode
            Return Add(New UltraTreeNode(key, text))
        End Function
        Public Function Add(text As String) As UltraTreeNode
            Return Add(New UltraTreeNode("", text))
        End Function
        Public Function Add() As UltraTreeNode
            Return Add(New UltraTreeNode)
        End Function
        Public Sub AddRange(nodes As UltraTreeNode())
            _base.AddRange(nodes)
        End Sub
        Public Function Insert(index As Integer, key As String, text As String) As UltraTreeNode
            Dim n As New UltraTreeNode(key, text)
            _base.Insert(index, n)
            Return n
        End Function
        Public Sub Remove(node As UltraTreeNode)
            _base.Remove(node)
        End Sub
        Public Sub RemoveAt(index As Integer)
            _base.RemoveAt(index)
        End Sub
        Public Sub Clear()
            _base.Clear()
        End Sub
        Public Function Exists(key As String) As Boolean
            Return _base.ContainsKey(key)
        End Function
        Public Function IndexOf(node As UltraTreeNode) As Integer
            Return _base.IndexOf(node)
        End Function
        Public ReadOnly Property All As Object()
            Get
                Return _base.Cast(Of Object).ToArray
            End Get
        End Property
        Public Function GetEnumerator() As NodeEnumerator
            Return New NodeEnumerator(_base.OfType(Of UltraTreeNode))
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class UltraTreeNodeColumn
        Public Property AllowCellEdit As AllowCellEdit
        Public Property AllowMoving As Object
        Public Property AutoSizeMode As ColumnAutoSizeMode
        Public Property ButtonDisplayStyle As ButtonDisplayStyle
        Public Property CellAppearance As New Appearance
        Public Property HeaderAppearance As New Appearance
        Public Property EditorComponent As Object
        Public Property Format As String
        Public ReadOnly Property LayoutInfo As New UltraTreeNodeColumnLayoutInfo
        Public Property Key As String = ""
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property DataType As Type
        Public Property Width As Integer
    End Class
    Public Class TreeColumnsCollection
        Inherits KeyedItems(Of UltraTreeNodeColumn)
        Public Class UltraTreeNodeColumnEnumerator
            Implements IEnumerator
            Private ReadOnly _items As List(Of UltraTreeNodeColumn)
            Private _i As Integer = -1
            Friend Sub New(items As List(Of UltraTreeNodeColumn))
                _items = items
            End Sub
            Public ReadOnly Property Current As UltraTreeNodeColumn
                Get
                    Return _items(_i)
                End Get
            End Property
            Private ReadOnly Property Current1 As Object Implements IEnumerator.Current
                Get
                    Return Current
                End Get
            End Property
            Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
                _i += 1
                Return _i < _items.Count
            End Function
            Public Sub Reset() Implements IEnumerator.Reset
                _i = -1
            End Sub
        End Class
        Public Shadows Function GetEnumerator() As UltraTreeNodeColumnEnumerator
            Return New UltraTreeNodeColumnEnumerator(List.ToList)
        End Function
    End Class
    Public Class UltraTreeColumnSet
        Public Property Key As String = ""
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property CellAppearance As New Appearance
        Public Property CellWrapText As DefaultableBoolean
        Public ReadOnly Property Columns As New TreeColumnsCollection
    End Class
    Public Class UltraTreeColumnSettings
        Public Property RootColumnSet As New UltraTreeColumnSet
        Public Property AutoFitColumns As Integer
        Public Property ActiveCellAppearance As New Appearance
        Public Property CellAppearance As New Appearance
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property CellWrapText As DefaultableBoolean
        Public Property HeaderStyle As HeaderStyle
    End Class
    Public Class UltraTreeNodeColumnHeaderUIElement
        Inherits UIElement
        Public Property Column As UltraTreeNodeColumn
    End Class

    Public Class NodeEventArgs : Inherits EventArgs
        Public Sub New(node As UltraTreeNode)
            TreeNode = node
        End Sub
        Public ReadOnly Property TreeNode As UltraTreeNode
    End Class
    Public Class CancelableNodeEventArgs : Inherits CancelEventArgs
        Public Sub New(node As UltraTreeNode)
            TreeNode = node
        End Sub
        Public ReadOnly Property TreeNode As UltraTreeNode
    End Class
    Public Class SelectEventArgs : Inherits EventArgs
        Public Sub New(sel As List(Of UltraTreeNode))
            NewSelections = sel
        End Sub
        Public ReadOnly Property NewSelections As List(Of UltraTreeNode)
    End Class

    Public Class UltraTree
        Inherits TreeView
        Implements ISupportInitialize
        ''' <summary>The designer brackets its settings with these; nothing waits for the end.</summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Event AfterSelect2 As EventHandler
        Public Shadows Event AfterSelect As EventHandler(Of SelectEventArgs)
        Public Shadows Event BeforeExpand As EventHandler(Of CancelableNodeEventArgs)
        Public Shadows Event AfterLabelEdit As EventHandler(Of NodeEventArgs)
        Public Shadows Event AfterCheck As EventHandler(Of NodeEventArgs)
        Public Shadows Event AfterExpand As EventHandler(Of NodeEventArgs)
        Public Event CellValueChanged As EventHandler(Of CellValueChangedEventArgs)
        Friend Sub OnCellValueChanged(e As CellValueChangedEventArgs)
            RaiseEvent CellValueChanged(Me, e)
        End Sub
        ''' <summary>Cell events of trees with column sets.</summary>
        Public Event AfterNodeUpdate As EventHandler(Of NodeEventArgs)
        Public Event BeforeCellEnterEditMode As EventHandler(Of BeforeCellEnterEditModeEventArgs)
        Public Event BeforeCellExitEditMode As EventHandler(Of BeforeCellExitEditModeEventArgs)
        Public Event AfterCellExitEditMode As EventHandler(Of AfterCellExitEditModeEventArgs)
        Protected Overrides Sub OnAfterCheck(e As TreeViewEventArgs)
            MyBase.OnAfterCheck(e)
            RaiseEvent AfterCheck(Me, New NodeEventArgs(TryCast(e.Node, UltraTreeNode)))
        End Sub
        Protected Overrides Sub OnAfterExpand(e As TreeViewEventArgs)
            MyBase.OnAfterExpand(e)
            RaiseEvent AfterExpand(Me, New NodeEventArgs(TryCast(e.Node, UltraTreeNode)))
        End Sub
        ''' <summary>Raised when the user starts dragging the selected node.</summary>
        Public Event SelectionDragStart As EventHandler
        Protected Overrides Sub OnItemDrag(e As ItemDragEventArgs)
            MyBase.OnItemDrag(e)
            RaiseEvent SelectionDragStart(Me, EventArgs.Empty)
        End Sub
        ''' <summary>The selected node, or none.</summary>
        Public ReadOnly Property SelectedNodes As List(Of UltraTreeNode)
            Get
                Dim l As New List(Of UltraTreeNode)
                If TypeOf SelectedNode Is UltraTreeNode Then l.Add(SelectedNode)
                Return l
            End Get
        End Property
        Protected Overrides Sub OnAfterSelect(e As TreeViewEventArgs)
            MyBase.OnAfterSelect(e)
            RaiseEvent AfterSelect(Me, New SelectEventArgs(SelectedNodes))
        End Sub
        Protected Overrides Sub OnBeforeExpand(e As TreeViewCancelEventArgs)
            MyBase.OnBeforeExpand(e)
            Dim a As New CancelableNodeEventArgs(TryCast(e.Node, UltraTreeNode))
            RaiseEvent BeforeExpand(Me, a)
            e.Cancel = e.Cancel OrElse a.Cancel
        End Sub
        ''' <summary>The node holds the new text when AfterLabelEdit is raised.</summary>
        Protected Overrides Sub OnAfterLabelEdit(e As NodeLabelEditEventArgs)
            MyBase.OnAfterLabelEdit(e)
            If e.CancelEdit OrElse e.Label Is Nothing Then Return
            e.Node.Text = e.Label
            RaiseEvent AfterLabelEdit(Me, New NodeEventArgs(TryCast(e.Node, UltraTreeNode)))
        End Sub
        Public Sub New()
            Nodes = New TreeNodesCollection(MyBase.Nodes)
            HideSelection = False
        End Sub
        Public Shadows ReadOnly Property Nodes As TreeNodesCollection
        Public Property Override As New NodeOverride
        Public ReadOnly Property ColumnSettings As New UltraTreeColumnSettings
        Public ReadOnly Property ControlUIElement As New UIElement
        Public Property Appearance As New Appearance
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property DisplayStyle As UltraTreeDisplayStyle
        Public Property DrawFilter As IUIElementDrawFilter
        Public Property TextRenderingMode As TextRenderingMode
        Public Property ViewStyle As Integer
        Public Property NodeConnectorStyle As Integer
        Public Property NodeConnectorColor As Color
        Public Property ImageTransparentColor As Color
        Public Property HideExpansionIndicators As HideExpansionIndicators
        Public Property ScrollBounds As ScrollBounds
        Public Property AutoScrollHorizontal As DefaultableBoolean
        Public Property IncludeCollapsedDescendantsOnRangeSelection As DefaultableBoolean
        Public Property AllowKeyboardSearch As Boolean = True
        Public Property AllowAutoDragScrolling As Boolean = True
        Public Property ScrollBarLook As Object
        Public Property ExpansionIndicatorSize As Size
        Public Property ExpansionIndicatorPadding As Integer
        Public Property ExpansionIndicatorImageExpanded As Image
        Public Property ExpansionIndicatorImageCollapsed As Image
        Public Property UpdateMode As Integer
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property ActiveNode As UltraTreeNode
            Get
                Return TryCast(SelectedNode, UltraTreeNode)
            End Get
            Set(value As UltraTreeNode)
                SelectedNode = value
            End Set
        End Property
        Public Function GetNodeByKey(key As String) As UltraTreeNode
            Dim f = MyBase.Nodes.Find(key, True)
            Return If(f.Length = 0, Nothing, TryCast(f(0), UltraTreeNode))
        End Function
        Public Function GetNodeFromPoint(p As Point) As UltraTreeNode
            Return TryCast(GetNodeAt(p), UltraTreeNode)
        End Function
        Public Function GetNodeFromPoint(x As Integer, y As Integer) As UltraTreeNode
            Return TryCast(GetNodeAt(x, y), UltraTreeNode)
        End Function
        ''' <summary>
        ''' Check boxes follow the tree's own Override.NodeStyle only once, when the control is
        ''' created, and each node's Override is never read, unlike Infragistics, which applies node
        ''' styles whenever they are set.
        ''' </summary>
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If Override.NodeStyle = NodeStyle.CheckBox OrElse Override.NodeStyle = NodeStyle.CheckBoxTriState Then CheckBoxes = True
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinListView
    Public Enum UltraListViewStyle
        Icons = 0 : Tiles : Thumbnails : List : Details
    End Enum
    Public Enum AutoFitColumns
        None = 0 : ResizeAllColumns : ExtendLastColumn : HeaderAndData : HeaderAndItems : HeaderOnly
    End Enum
    Public Enum ColumnAutoSizeMode
        None = 0 : HeaderOnly : AllItems : FillRemainingSpace : HeaderAndCellTextAndRemainingColumnWidth : UseMaxWith
    End Enum
    Public Enum CheckBoxStyle
        None = 0 : CheckBox : TriStateCheckBox
    End Enum
    Public Enum SelectionType
        [Default] = 0 : None : [Single] : Extended
    End Enum
    Public Class UltraListViewColumnBase
        Friend Shown As ColumnHeader
        Private _text As String = ""
        Public Property Key As String = ""
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                If Shown IsNot Nothing Then Shown.Text = value
            End Set
        End Property
        Public Property Width As Integer = 100
        Public Property Visible As Boolean = True
        Public Property VisiblePositionInDetailsView As Integer
        Public Property DataType As Type
        Public Property Format As String
        Public Property Tag As Object
        Public Property AutoSizeMode As ColumnAutoSizeMode
        Public Property Sorting As Sorting
        Public Property HeaderAppearance As New Appearance
        Public Property SubItemAppearance As New Appearance
    End Class
    Public Class UltraListViewMainColumn : Inherits UltraListViewColumnBase
        Public Property AllowSorting As DefaultableBoolean
        Public Property ItemAppearance As New Appearance
        Public Property ShowSortIndicators As DefaultableBoolean
    End Class
    Public Class UltraListViewSubItemColumn : Inherits UltraListViewColumnBase
        Public Property VisibleInTilesView As DefaultableBoolean
        Public Property VisiblePositionInTilesView As Integer
        Public Sub New()
        End Sub
        Public Property VisibleInDetailsView As DefaultableBoolean
        Public Property AllowSorting As DefaultableBoolean
        Public Property ShowSortIndicators As DefaultableBoolean
        Public Property NullText As String
        Public Property ValueList As Object
        Public Property EditorComponent As Object
        Public Sub New(key As String)
            Me.Key = key
            Me.Text = key
        End Sub
    End Class
    ''' <summary>A sub-item: the cell of an item in a sub-item column, reached by the column's key.</summary>
    Public Class UltraListViewSubItem
        Inherits ListViewItem.ListViewSubItem
        Public Property Appearance As New Appearance
        ''' <summary>
        ''' The value is kept as its text in this stub, so the getter gives back a String (Nothing
        ''' becomes ""), unlike Infragistics, whose sub-item value keeps its type.
        ''' </summary>
        Public Property Value As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", value.ToString)
            End Set
        End Property
    End Class
    Public Class SubItemsCollection
        Private ReadOnly _owner As UltraListViewItem
        Friend Sub New(owner As UltraListViewItem)
            _owner = owner
        End Sub
        ''' <summary>The sub-item of the column with this key (made on first use, after the main column's).</summary>
        Default Public ReadOnly Property Item(key As String) As UltraListViewSubItem
            Get
                ' A sub-item is appended where it is first asked for, so its position, and the
                ' Details column it shows under, follow the order of first use rather than the
                ' order of SubItemColumns; Infragistics maps each sub-item to its column.
                Dim b As ListViewItem = _owner
                Dim s = TryCast(b.SubItems(key), UltraListViewSubItem)
                If s Is Nothing Then
                    s = New UltraListViewSubItem With {.Name = key}
                    b.SubItems.Add(s)
                End If
                Return s
            End Get
        End Property
    End Class
    Public Class SubItemColumnsCollection
        Inherits KeyedItems(Of UltraListViewSubItemColumn)
        Public Overloads Function Add(key As String) As UltraListViewSubItemColumn
            Dim c As New UltraListViewSubItemColumn With {.Key = key, .Text = key}
            Add(c)
            Return c
        End Function
    End Class
    Public Class UltraListViewColumnHeaderUIElement
        Inherits UIElement
        Public Property Column As UltraListViewColumnBase
    End Class

    ''' <summary>An item: a ListViewItem whose Name is its key and whose Value is its text.</summary>
    Public Class UltraListViewItem
        Inherits ListViewItem
        Public Sub New()
            SubItems = New SubItemsCollection(Me)
        End Sub
        Public Sub BringIntoView()
            EnsureVisible()
        End Sub
        Public Shadows ReadOnly Property SubItems As SubItemsCollection
        Private _Enabled As Boolean = True
        ''' <summary>A disabled item is shown grey.</summary>
        Public Property Enabled As Boolean
            Get
                Return _Enabled
            End Get
            Set(value As Boolean)
                _Enabled = value
                ForeColor = If(value, SystemColors.WindowText, SystemColors.GrayText)
            End Set
        End Property
        ''' <summary>The item's check box (Checked of the ListViewItem).</summary>
        Public Property CheckState As CheckState
            Get
                Return If(Checked, CheckState.Checked, CheckState.Unchecked)
            End Get
            Set(value As CheckState)
                Checked = (value = CheckState.Checked)
            End Set
        End Property
        ''' <summary>
        ''' subItems is ignored in this stub and no sub-item values are set, unlike Infragistics,
        ''' which fills the sub-items from the array.
        ''' </summary>
        Public Sub New(value As Object, subItems As Object())
            Me.New()
            Me.Value = value
        End Sub
        ''' <summary>
        ''' appearance is ignored as well in this stub.
        ''' </summary>
        Public Sub New(value As Object, subItems As Object(), appearance As Appearance)
            Me.New(value, subItems)
        End Sub
        ''' <summary>An item with its key; the key is also its text until Value is set.</summary>
        Public Sub New(key As String)
            Me.New()
            Me.Key = key
            Me.Text = key
        End Sub
        Public Property Key As String
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        ''' <summary>
        ''' As with sub-items, the value is stored as its text, so a number set here reads back as a
        ''' String.
        ''' </summary>
        Public Property Value As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", value.ToString)
            End Set
        End Property
        Public Property Appearance As New Appearance
        ''' <summary>
        ''' Visible is only stored in this stub; the item stays listed, unlike Infragistics, which
        ''' hides it.
        ''' </summary>
        Public Property Visible As Boolean = True
        ''' <summary>
        ''' IsActive is a plain flag in this stub, not tied to FocusedItem or ActiveItem, unlike
        ''' Infragistics, where it tells whether the item is the active one.
        ''' </summary>
        Public Property IsActive As Boolean
        Public Sub Activate()
            If ListView IsNot Nothing Then ListView.FocusedItem = Me
        End Sub
    End Class

    Public Class ItemsCollection
        Implements IEnumerable
        Private ReadOnly _base As ListView.ListViewItemCollection
        Friend Sub New(b As ListView.ListViewItemCollection)
            _base = b
        End Sub
        Default Public ReadOnly Property Item(indexOrKey As Object) As UltraListViewItem
            Get
                If TypeOf indexOrKey Is String Then Return CType(_base(CStr(indexOrKey)), UltraListViewItem)
                Return CType(_base(CInt(indexOrKey)), UltraListViewItem)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _base.Count
            End Get
        End Property
        Public Function Add(key As String, value As Object) As UltraListViewItem
            Dim it As New UltraListViewItem With {.Key = key, .Value = value}
            _base.Add(it)
            Return it
        End Function
        Public Function Add(item As UltraListViewItem) As UltraListViewItem
            _base.Add(item)
            Return item
        End Function
        ''' <summary>An item with this key (its text until Value is set).</summary>
        Public Function Add(key As String) As UltraListViewItem
            Return Add(New UltraListViewItem(key))
        End Function
        Public Sub AddRange(items As UltraListViewItem())
            _base.AddRange(items)
        End Sub
        Public Sub Clear()
            _base.Clear()
        End Sub
        Public Sub Remove(item As UltraListViewItem)
            _base.Remove(item)
        End Sub
        Public Function Exists(key As String) As Boolean
            Return _base.ContainsKey(key)
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _base.Cast(Of UltraListViewItem).ToList.GetEnumerator
        End Function
        ''' <summary>Sets the check box of every item.</summary>
        Public Sub SetCheckState(state As CheckState)
            For Each it As UltraListViewItem In _base
                it.CheckState = state
            Next
        End Sub
    End Class
    Public Class SelectedItemsCollection
        Implements IEnumerable
        Private ReadOnly _owner As ListView
        Friend Sub New(owner As ListView)
            _owner = owner
        End Sub
        ''' <summary>The items marked selected, also while the list has no window yet (a hidden panel).</summary>
        Private Function Selected() As List(Of UltraListViewItem)
            Return _owner.Items.Cast(Of ListViewItem).Where(Function(i) i.Selected).Cast(Of UltraListViewItem).ToList
        End Function
        Default Public ReadOnly Property Item(index As Integer) As UltraListViewItem
            Get
                Return Selected()(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return Selected().Count
            End Get
        End Property
        Public Sub Clear()
            For Each i In Selected()
                i.Selected = False
            Next
        End Sub
        Public Sub Add(item As UltraListViewItem)
            item.Selected = True
        End Sub
        ''' <summary>Selects the item; with clearExistingSelection the others are unselected first.</summary>
        Public Sub Add(item As UltraListViewItem, clearExistingSelection As Boolean)
            If clearExistingSelection Then Clear()
            item.Selected = True
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Selected().GetEnumerator
        End Function
    End Class

    Public Class ItemSelectionChangingEventArgs : Inherits CancelEventArgs
    End Class
    Public Class ItemSelectionChangedEventArgs : Inherits EventArgs
        Public Sub New()
        End Sub
        Public Sub New(selectedItems As SelectedItemsCollection)
            Me.SelectedItems = selectedItems
        End Sub
        Public ReadOnly Property SelectedItems As SelectedItemsCollection
    End Class
    Public Class ItemCheckStateChangingEventArgs : Inherits CancelEventArgs
        Public Sub New(item As UltraListViewItem, newValue As CheckState)
            Me.Item = item
            Me.NewValue = newValue
        End Sub
        Public ReadOnly Property Item As UltraListViewItem
        Public ReadOnly Property NewValue As CheckState
    End Class
    Public Class ItemActivatedEventArgs : Inherits EventArgs
        Public Sub New(item As UltraListViewItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As UltraListViewItem
    End Class
    Public Class ItemDoubleClickEventArgs : Inherits EventArgs
        Public Sub New(item As UltraListViewItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As UltraListViewItem
    End Class
    Public Class ItemSettings
        Public Property HideSelection As Boolean
        Public Property AllowEdit As DefaultableBoolean
        ''' <summary>
        ''' SelectionType is only stored in this stub: the underlying ListView keeps its own
        ''' multi-select setting, unlike Infragistics, which limits selection to the chosen type.
        ''' </summary>
        Public Property SelectionType As SelectionType
        Public Property HotTracking As Boolean
        Public Property Appearance As New Appearance
        Public Property SelectedAppearance As New Appearance
        Public Property HotTrackingAppearance As New Appearance
        Public Property DefaultImage As Image
    End Class
    Public Class ViewSettingsDetails
        Friend Owner As ListView
        Private _checkBoxStyle As CheckBoxStyle
        Public Property FullRowSelect As Boolean
        Public Property ColumnAutoSizeMode As ColumnAutoSizeMode
        ''' <summary>CheckBox shows the owner's item check boxes.</summary>
        Public Property CheckBoxStyle As CheckBoxStyle
            Get
                Return _checkBoxStyle
            End Get
            Set(value As CheckBoxStyle)
                _checkBoxStyle = value
                ' TriStateCheckBox gives plain two-state check boxes in this stub, since only
                ' CheckBoxes is switched on, unlike Infragistics, which shows a third state.
                If Owner IsNot Nothing Then Owner.CheckBoxes = (value <> CheckBoxStyle.None)
            End Set
        End Property
        Public Property ColumnHeaderStyle As HeaderStyle
        Public Property ImageSize As Size
        Public Property AutoFitColumns As Integer
        Public Property ItemSize As Size
    End Class

    ''' <summary>List view on a ListView; the main column and the sub-item columns are its columns.</summary>
    Public Class UltraListView
        Inherits ListView
        Implements ISupportInitialize
        Public Event ItemSelectionChanging As EventHandler(Of ItemSelectionChangingEventArgs)
        Public Shadows Event ItemSelectionChanged As EventHandler(Of ItemSelectionChangedEventArgs)
        Public Event ItemDoubleClick As EventHandler(Of ItemDoubleClickEventArgs)
        Public Event ItemActivated As EventHandler(Of ItemActivatedEventArgs)
        Public Event ItemCheckStateChanging As EventHandler(Of ItemCheckStateChangingEventArgs)
        Public Event ItemCheckStateChanged As EventHandler(Of ItemCheckStateChangedEventArgs)
        Public Event ItemActivating As EventHandler(Of ItemActivatingEventArgs)
        Public Sub New()
            Items = New ItemsCollection(MyBase.Items)
            SelectedItems = New SelectedItemsCollection(Me)
            MainColumn = New UltraListViewMainColumn With {.Key = "MainColumn", .Text = ""}
            AddHandler SubItemColumns.CollectionChanged, Sub() ShowColumns()
            HideSelection = False
            View = UltraListViewStyle.Details
            ViewSettingsDetails.Owner = Me
        End Sub
        Public ReadOnly Property Appearances As New AppearancesCollection
        ''' <summary>The items whose check box is checked, in list order.</summary>
        Public Shadows ReadOnly Property CheckedItems As CheckedItemsCollection
            Get
                Return New CheckedItemsCollection(MyBase.Items.Cast(Of UltraListViewItem).Where(Function(i) i.Checked))
            End Get
        End Property
        Public Shadows ReadOnly Property Items As ItemsCollection
        Public Shadows ReadOnly Property SelectedItems As SelectedItemsCollection
        Public ReadOnly Property MainColumn As UltraListViewMainColumn
        Public ReadOnly Property SubItemColumns As New SubItemColumnsCollection
        Public ReadOnly Property ItemSettings As New ItemSettings
        Public ReadOnly Property ViewSettingsDetails As New ViewSettingsDetails
        Public ReadOnly Property ControlUIElement As New UIElement
        Public Property Appearance As New Appearance
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property TextRenderingMode As TextRenderingMode
        Public Property DrawFilter As IUIElementDrawFilter
        Private _updating As Integer
        ''' <summary>True between BeginUpdate and EndUpdate.</summary>
        Public ReadOnly Property IsUpdating As Boolean
            Get
                Return _updating > 0
            End Get
        End Property
        Public Shadows Sub BeginUpdate()
            _updating += 1
            MyBase.BeginUpdate()
        End Sub
        Public Shadows Sub EndUpdate()
            If _updating > 0 Then _updating -= 1
            MyBase.EndUpdate()
        End Sub
        Public Property MainColumnText As String
        Public Property GroupHeaderMargins As New Margins
        Public Property GroupAppearance As New Appearance
        Public Property AutoKeyboardSearch As Boolean = True
        Public ReadOnly Property ViewSettingsIcons As New ViewSettingsDetails
        Public ReadOnly Property ViewSettingsTiles As New ViewSettingsDetails
        Public ReadOnly Property ViewSettingsList As New ViewSettingsDetails
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Private _view As UltraListViewStyle
        Public Shadows Property View As UltraListViewStyle
            Get
                Return _view
            End Get
            Set(value As UltraListViewStyle)
                _view = value
                Select Case value
                    Case UltraListViewStyle.Details : MyBase.View = System.Windows.Forms.View.Details
                    Case UltraListViewStyle.List : MyBase.View = System.Windows.Forms.View.List
                    Case UltraListViewStyle.Tiles : MyBase.View = System.Windows.Forms.View.Tile
                    ' Icons and Thumbnails both show as large icons in this stub; no thumbnails
                    ' are drawn.
                    Case Else : MyBase.View = System.Windows.Forms.View.LargeIcon
                End Select
                ShowColumns()
            End Set
        End Property
        Public Property ActiveItem As UltraListViewItem
            Get
                Return TryCast(FocusedItem, UltraListViewItem)
            End Get
            Set(value As UltraListViewItem)
                FocusedItem = value
            End Set
        End Property
        Private Sub ShowColumns()
            Columns.Clear()
            ' The main column is shown at least 200 pixels wide whatever its Width, and sub-item
            ' columns are shown even when Visible is False, unlike Infragistics, which honours
            ' both.
            MainColumn.Shown = Columns.Add(MainColumn.Key, MainColumn.Text, Math.Max(MainColumn.Width, 200))
            For Each c In SubItemColumns
                c.Shown = Columns.Add(c.Key, c.Text, c.Width)
            Next
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowColumns()
        End Sub
        Protected Overrides Sub OnItemSelectionChanged(e As ListViewItemSelectionChangedEventArgs)
            ' ItemSelectionChanging is raised for each item change before the base raises its
            ' event, but its Cancel is ignored in this stub and the selection has already changed,
            ' unlike Infragistics, where cancelling keeps the old selection.
            RaiseEvent ItemSelectionChanging(Me, New ItemSelectionChangingEventArgs)
            MyBase.OnItemSelectionChanged(e)
            RaiseEvent ItemSelectionChanged(Me, New ItemSelectionChangedEventArgs(SelectedItems))
        End Sub
        Protected Overrides Sub OnItemCheck(e As ItemCheckEventArgs)
            Dim a As New ItemCheckStateChangingEventArgs(CType(MyBase.Items(e.Index), UltraListViewItem), e.NewValue)
            RaiseEvent ItemCheckStateChanging(Me, a)
            If a.Cancel Then e.NewValue = e.CurrentValue
            MyBase.OnItemCheck(e)
        End Sub
        Protected Overrides Sub OnItemChecked(e As ItemCheckedEventArgs)
            MyBase.OnItemChecked(e)
            RaiseEvent ItemCheckStateChanged(Me, New ItemCheckStateChangedEventArgs(CType(e.Item, UltraListViewItem)))
        End Sub
        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            If ActiveItem IsNot Nothing Then RaiseEvent ItemDoubleClick(Me, New ItemDoubleClickEventArgs(ActiveItem))
        End Sub
        Protected Overrides Sub OnItemActivate(e As EventArgs)
            If ActiveItem IsNot Nothing Then
                Dim a As New ItemActivatingEventArgs(ActiveItem)
                RaiseEvent ItemActivating(Me, a)
                If a.Cancel Then Return
            End If
            MyBase.OnItemActivate(e)
            If ActiveItem IsNot Nothing Then RaiseEvent ItemActivated(Me, New ItemActivatedEventArgs(ActiveItem))
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinProgressBar
    Public Class UltraProgressBar
        Inherits ProgressBar
        Public Property Appearance As New Appearance
        Public Property FillAppearance As New Appearance
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseFlatMode As DefaultableBoolean
        Public Property TextRenderingMode As TextRenderingMode
        Public Property SegmentWidth As Integer
        Public Property TextVisible As Boolean
        Public Property ShowInTaskbar As Boolean
        Public Property Text2 As String
        Public Shadows Property BorderStyle As UIElementBorderStyle
        ''' <summary>Every style draws as the Windows Forms continuous bar.</summary>
        Public Shadows Property Style As ProgressBarStyle
        ' The range may go below zero (Windows Forms' bar may not): the bar below shows it shifted.
        Private _Minimum As Integer = 0, _Maximum As Integer = 100, _Value As Integer = 0
        Public Shadows Property Minimum As Integer
            Get
                Return _Minimum
            End Get
            Set(value As Integer)
                _Minimum = value : ShowRange()
            End Set
        End Property
        Public Shadows Property Maximum As Integer
            Get
                Return _Maximum
            End Get
            Set(value As Integer)
                _Maximum = value : ShowRange()
            End Set
        End Property
        Public Shadows Property Value As Integer
            Get
                Return _Value
            End Get
            Set(value As Integer)
                _Value = value : ShowRange()
            End Set
        End Property
        Private Sub ShowRange()
            MyBase.Minimum = 0
            MyBase.Maximum = Math.Max(0, _Maximum - _Minimum)
            MyBase.Value = Math.Min(MyBase.Maximum, Math.Max(0, _Value - _Minimum))
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraActivityIndicator
    Public Enum ActivityIndicatorViewStyle
        [Default] = 0 : Continuous : Segmented
        GradientMarquee
        Linear
        Marquee
        MarqueeYBar
        WindowsMetroII
    End Enum
    ''' <summary>A running bar on a marquee ProgressBar.</summary>
    Public Class UltraActivityIndicator
        Inherits ProgressBar
        Public Sub New()
            Style = ProgressBarStyle.Marquee
            MarqueeAnimationSpeed = 0
        End Sub
        Public Property Appearance As New Appearance
        Public Property MarqueeFillAppearance As New Appearance
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property MarqueeMarkerWidth As Integer
        Public Property ViewStyle As ActivityIndicatorViewStyle
        ''' <summary>
        ''' AnimationSpeed, ViewStyle and MarqueeAnimationStyle are only stored in this stub; the
        ''' marquee runs in the ProgressBar's one look.
        ''' </summary>
        Public Property AnimationSpeed As Integer
        Public Property MarqueeAnimationStyle As Integer
        Public Property AnimationEnabled As Boolean
            Get
                Return MarqueeAnimationSpeed > 0
            End Get
            Set(value As Boolean)
                ' Enabling always sets a fixed marquee interval of 50 ms in this stub, whatever
                ' AnimationSpeed holds.
                MarqueeAnimationSpeed = If(value, 50, 0)
            End Set
        End Property
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Sub Start()
            AnimationEnabled = True
        End Sub
        ''' <summary>Starts the animation; resetPosition is accepted (the marquee restarts by itself).</summary>
        Public Sub Start(resetPosition As Boolean)
            Start()
        End Sub
        Public Sub [Stop]()
            AnimationEnabled = False
        End Sub
        Public Sub [Stop](resetPosition As Boolean)
            [Stop]()
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.AppStyling.Runtime
    Public Enum ApplyAppStyling
        Never = 0 : [Default] : Always
        ControlMode
        ControlSpecific
        Disabled
        [False]
        None
        Off
        OptIn
        System
    End Enum
    Public Class InboxControlStyleSettings
        Public Sub New(enabled As DefaultableBoolean)
            Me.Enabled = enabled
        End Sub
        Public Sub New(styleSetName As String, enabled As DefaultableBoolean)
            Me.StyleSetName = styleSetName : Me.Enabled = enabled
        End Sub
        Public Property StyleSetName As String = ""
        Public Property Enabled As DefaultableBoolean
    End Class
    ''' <summary>Application styling of Windows Forms controls: the settings are kept, no style library is applied.</summary>
    Public Class InboxControlStyler
        Inherits Component
        Implements System.ComponentModel.ISupportInitialize
        ''' <summary>The designer brackets its settings with these; nothing waits for the end.</summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Private ReadOnly _settings As New Dictionary(Of Control, InboxControlStyleSettings)
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Property ApplyAppStyling As ApplyAppStyling
        Public Sub SetStyleSettings(c As Control, settings As InboxControlStyleSettings)
            _settings(c) = settings
        End Sub
        Public Function GetStyleSettings(c As Control) As InboxControlStyleSettings
            Dim s As InboxControlStyleSettings = Nothing
            If Not _settings.TryGetValue(c, s) Then s = New InboxControlStyleSettings(DefaultableBoolean.Default)
            Return s
        End Function
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinDataSource
    Public Class UltraDataColumn
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public Property Key As String
        Public Property DataType As Type = GetType(String)
        Public Property DefaultValue As Object
        Public Property AllowDBNull As DefaultableBoolean
        Public Property [ReadOnly] As DefaultableBoolean
        Public Property Tag As Object
    End Class
    Public Class UltraDataColumnsCollection
        Inherits KeyedItems(Of UltraDataColumn)
        Public Overloads Function Add(key As String) As UltraDataColumn
            Dim c As New UltraDataColumn(key)
            Add(c)
            Return c
        End Function
        Public Overloads Function Add(key As String, dataType As Type) As UltraDataColumn
            Dim c As New UltraDataColumn(key) With {.DataType = dataType}
            Add(c)
            Return c
        End Function
    End Class
    Public Class UltraDataBand
        Public Property Key As String = "Band 0"
        Public ReadOnly Property Columns As New UltraDataColumnsCollection
    End Class

    ''' <summary>
    ''' A data source of designer-made columns: a grid bound to it shows those columns, over rows
    ''' kept in a DataTable.
    ''' </summary>
    Public Class UltraDataSource
        Inherits Component
        Implements ISupportInitialize, IListSource
        Private _table As DataTable
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public ReadOnly Property Band As New UltraDataBand
        Public ReadOnly Property Table As DataTable
            Get
                If _table Is Nothing Then
                    _table = New DataTable(Band.Key)
                    AddHandler Band.Columns.CollectionChanged, Sub() SyncColumns()
                End If
                SyncColumns()
                Return _table
            End Get
        End Property
        ''' <summary>
        ''' Columns are only ever added to the table here: a column removed from the band, or a
        ''' later change to its DataType, is not carried over to the DataTable.
        ''' </summary>
        Private Sub SyncColumns()
            If _table Is Nothing Then Return
            For Each c In Band.Columns
                If _table.Columns.Contains(c.Key) Then Continue For
                Dim dc = _table.Columns.Add(c.Key, If(c.DataType, GetType(String)))
                If c.DefaultValue IsNot Nothing Then
                    Try
                        dc.DefaultValue = Convert.ChangeType(c.DefaultValue, dc.DataType)
                    Catch ex As Exception
                    End Try
                End If
            Next
        End Sub
        Public ReadOnly Property Rows As DataRowCollection
            Get
                Return Table.Rows
            End Get
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            SyncColumns()
        End Sub
        Private ReadOnly Property ContainsListCollection As Boolean Implements IListSource.ContainsListCollection
            Get
                Return False
            End Get
        End Property
        Private Function GetList() As IList Implements IListSource.GetList
            Return Table.DefaultView
        End Function
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinToolTip
    Public Class UltraToolTipInfo
        Public Property ToolTipText As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property ToolTipImage As ToolTipImage
        Public Property ToolTipTextStyle As ToolTipTextStyle
        Public Property Enabled As DefaultableBoolean
        Public Sub New()
        End Sub
        Public Sub New(toolTipText As String, toolTipImage As ToolTipImage, toolTipTitle As String, enabled As DefaultableBoolean)
            Me.ToolTipText = toolTipText : Me.ToolTipImage = toolTipImage
            Me.ToolTipTitle = toolTipTitle : Me.Enabled = enabled
        End Sub
    End Class

    ''' <summary>Shows each control's tip (title and text) through a Windows Forms ToolTip.</summary>
    Public Class UltraToolTipManager
        Inherits Component
        Private ReadOnly _tip As New ToolTip
        Private ReadOnly _infos As New Dictionary(Of Control, UltraToolTipInfo)
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Property ContainingControl As ContainerControl
        ''' <summary>
        ''' DisplayStyle and ToolTipTextStyle are only stored in this stub; every tip is drawn as a
        ''' plain Windows Forms ToolTip.
        ''' </summary>
        Public Property DisplayStyle As ToolTipDisplayStyle
        Public Property ToolTipTextStyle As ToolTipTextStyle
        Public Property InitialDelay As Integer
            Get
                Return _tip.InitialDelay
            End Get
            Set(value As Integer)
                _tip.InitialDelay = value
            End Set
        End Property
        Public Property AutoPopDelay As Integer
            Get
                Return _tip.AutoPopDelay
            End Get
            Set(value As Integer)
                _tip.AutoPopDelay = value
            End Set
        End Property
        Public Sub SetUltraToolTip(control As Control, info As UltraToolTipInfo)
            _infos(control) = info
            ' The info's ToolTipImage is ignored in this stub; Enabled Default shows the text like
            ' True.
            _tip.SetToolTip(control, If(info Is Nothing OrElse info.Enabled = DefaultableBoolean.False, Nothing, info.ToolTipText))
            ' The Windows Forms ToolTip has one title for all its controls, so the title set last
            ' shows on every control's tip in this stub, unlike Infragistics, which keeps a title
            ' for each control.
            _tip.ToolTipTitle = If(info Is Nothing, "", info.ToolTipTitle)
        End Sub
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraActivityIndicator
    ''' <summary>Direction in which the marquee runs (UltraActivityIndicator.MarqueeAnimationStyle).</summary>
    Public Enum MarqueeAnimationStyle
        Continuous = 0
        Left = 1
        Right = 2
        BounceBack = 3
    End Enum
End Namespace
