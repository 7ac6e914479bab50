' Stand-in for Infragistics.Win.UltraWinExplorerBar and UltraWinDock, written from what the
' project's files call. The explorer bar is a TreeView with groups as top nodes and items below
' them; the dock manager keeps its panes and settings.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinExplorerBar
    Public Enum UltraExplorerBarViewStyle
        [Default] = 0 : Office2000 : Office2003 : XP : XPExplorerBar : VisualStudio2005 : Office2007
        Office2007ReservedSpace
        Office2010
        Standard
        VisualStudio
        Wide
    End Enum
    Public Enum UltraExplorerBarStyle
        [Default] = 0 : ExplorerBar : Listbar : OutlookNavigationPane : Toolbox : VisualStudio2005Toolbox
        OutlookCalendar
    End Enum
    Public Enum ItemStyle
        [Default] = 0 : Button : CheckBox : OptionButton : Label : StateButton
        Application
        Header
        OutlookNavigationPaneButton
        RegularCompact
        Separator
        SeparatorWithText
        [Text]
        Title
        WithSubItems
    End Enum
    Public Enum ItemHotTrackStyle
        [Default] = 0 : None : Glow : HighlightEntireItem : HighlightImage : HighlightText
        ForeColorHotTrack
        HighlightBorderAndShadeImageArea
        HotColor
        Office2010
        TacticalOffice2010
        ThemedHotTrack
        UnderlineOnHot
    End Enum
    Public Enum GroupStyle
        [Default] = 0 : LargeImages : SmallImages : ControlContainer : LargeImagesWithText
        ListView
        Office2010
        SidebarList
        UltraOutlookList
    End Enum

    Public Class AppearancesSet
        Public Property Appearance As New Appearance
        Public Property HeaderAppearance As New Appearance
        Public Property HeaderHotTrackAppearance As New Appearance
        Public Property ItemAppearance As New Appearance
        Public Property ItemHotTrackAppearance As New Appearance
        Public Property ActiveItemAppearance As New Appearance
        Public Property ActiveAppearance As New Appearance
        Public Property HotTrackAppearance As New Appearance
        Public Property ActiveHeaderAppearance As New Appearance
        Public Property ItemAreaAppearance As New Appearance
        Public Property EditAppearance As New Appearance
        Public Property CheckedAppearance As New Appearance
        Public Property SelectedHeaderAppearance As New Appearance
        Public Property NavigationPaneHeaderAppearance As New Appearance
        Public Property NavigationOverflowButtonAppearance As New Appearance
        Public Property ScrollButtonAppearance As New Appearance
        Public Property ScrollButtonHotTrackAppearance As New Appearance
    End Class
    Public Enum ItemDragStyle
        [Default] = 0 : None : WithinGroup : WithinAndAcrossGroups
    End Enum
    Public Class GroupSettings
        Public Property HeaderVisible As DefaultableBoolean
        Public Property NavigationAllowHide As DefaultableBoolean
        Public Property AllowDrag As DefaultableBoolean
        Public Property AllowEdit As DefaultableBoolean
        Public Property AllowItemDrop As DefaultableBoolean
        Public Property AllowItemUncheck As DefaultableBoolean
        Public Property BorderStyleItemArea As UIElementBorderStyle
        Public Property ShowExpansionIndicator As DefaultableBoolean
        Public Property Style As GroupStyle
        Public Property Tag As Object
        Public Property HeaderButtonStyle As UIElementButtonStyle
        Public Property HotTracking As DefaultableBoolean
        Public Property ContainerHeight As Integer
        Public Property ItemAreaInnerMargins As New Margins
        Public Property ItemAreaOuterMargins As New Margins
        Public Property ShowToolTips As DefaultableBoolean
        Public ReadOnly Property AppearancesSmall As New AppearancesSet
        Public ReadOnly Property AppearancesLarge As New AppearancesSet
        Public Property NavigationPaneCollapsedGroupAreaText As String
        Public Property MaxLines As Integer
    End Class
    Public Class ItemSettings
        Public Property AllowDragCopy As ItemDragStyle
        Public Property AllowDragMove As ItemDragStyle
        Public Property HotTracking As DefaultableBoolean
        Public Property Indent As Integer
        Public Property Style As ItemStyle
        Public Property HotTrackBorderStyle As UIElementBorderStyle
        Public Property HotTrackStyle As ItemHotTrackStyle
        Public Property UseDefaultImage As DefaultableBoolean
        Public Property ReserveImageSpace As DefaultableBoolean
        Public Property Height As Integer
        Public Property ShowToolTips As DefaultableBoolean
        Public Property AllowEdit As DefaultableBoolean
        Public ReadOnly Property AppearancesSmall As New AppearancesSet
        Public ReadOnly Property AppearancesLarge As New AppearancesSet
        Public Property Appearance As New Appearance
        Public Property HotTrackAppearance As New Appearance
        Public Property ActiveAppearance As New Appearance
        Public Property SeparatorStyle As Integer
    End Class

    Public Class UltraExplorerBarItem
        Inherits TreeNode
        Public Sub New()
        End Sub
        Public Sub New(key As String)
            Name = key
        End Sub
        Public Property Key As String
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Public ReadOnly Property Settings As New ItemSettings
        Public Property Visible As Boolean = True
        Public Property Checked2 As Boolean
        Public Property ToolTipText2 As String
        Public ReadOnly Property Group As UltraExplorerBarGroup
            Get
                Return TryCast(Parent, UltraExplorerBarGroup)
            End Get
        End Property
        Public ReadOnly Property ExplorerBar As UltraExplorerBar
            Get
                Return TryCast(TreeView, UltraExplorerBar)
            End Get
        End Property
        Public Property Active As Boolean
            Get
                Return TreeView IsNot Nothing AndAlso TreeView.SelectedNode Is Me
            End Get
            Set(value As Boolean)
                If value AndAlso TreeView IsNot Nothing Then TreeView.SelectedNode = Me
            End Set
        End Property
    End Class

    Public Class ItemsCollection
        Implements IEnumerable
        Private ReadOnly _g As UltraExplorerBarGroup
        Friend Sub New(g As UltraExplorerBarGroup)
            _g = g
        End Sub
        Default Public ReadOnly Property Item(indexOrKey As Object) As UltraExplorerBarItem
            Get
                If TypeOf indexOrKey Is String Then Return CType(_g.Nodes(CStr(indexOrKey)), UltraExplorerBarItem)
                Return CType(_g.Nodes(CInt(indexOrKey)), UltraExplorerBarItem)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _g.Nodes.Count
            End Get
        End Property
        Public Function Add(key As String, text As String) As UltraExplorerBarItem
            Dim it As New UltraExplorerBarItem(key) With {.Text = text}
            _g.Nodes.Add(it)
            _g.ExplorerBar?.OnItemAdded(it)
            Return it
        End Function
        Public Function Add(key As String) As UltraExplorerBarItem
            Return Add(key, key)
        End Function
        Public Function Add(item As UltraExplorerBarItem) As UltraExplorerBarItem
            _g.Nodes.Add(item)
            _g.ExplorerBar?.OnItemAdded(item)
            Return item
        End Function
        Public Sub AddRange(items As UltraExplorerBarItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        Public Sub Remove(item As UltraExplorerBarItem)
            _g.Nodes.Remove(item)
        End Sub
        Public Sub Clear()
            _g.Nodes.Clear()
        End Sub
        Public Function Exists(key As String) As Boolean
            Return _g.Nodes.ContainsKey(key)
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _g.Nodes.OfType(Of UltraExplorerBarItem).ToList.GetEnumerator
        End Function
    End Class

    Public Class UltraExplorerBarGroup
        Inherits TreeNode
        Public Sub New()
            Items = New ItemsCollection(Me)
        End Sub
        Public Sub New(key As String)
            Me.New()
            Name = key
        End Sub
        Public Property Key As String
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property
        Public ReadOnly Property Items As ItemsCollection
        Public ReadOnly Property Settings As New GroupSettings
        Public Property Visible As Boolean = True
        Public Property Container As Control
        Public Property ColumnsSpanned As Integer = 1
        Public ReadOnly Property ExplorerBar As UltraExplorerBar
            Get
                Return TryCast(TreeView, UltraExplorerBar)
            End Get
        End Property
        Public Property Expanded As Boolean
            Get
                Return IsExpanded
            End Get
            Set(value As Boolean)
                If value Then Expand() Else Collapse()
            End Set
        End Property
        Public Property Selected As Boolean
            Get
                Return TreeView IsNot Nothing AndAlso TreeView.SelectedNode Is Me
            End Get
            Set(value As Boolean)
                If value AndAlso TreeView IsNot Nothing Then TreeView.SelectedNode = Me
            End Set
        End Property
    End Class

    Public Class GroupsCollection
        Implements IEnumerable
        Private ReadOnly _bar As UltraExplorerBar
        Friend Sub New(bar As UltraExplorerBar)
            _bar = bar
        End Sub
        Private ReadOnly Property Base As TreeNodeCollection
            Get
                Return _bar.BaseNodes
            End Get
        End Property
        Default Public ReadOnly Property Item(indexOrKey As Object) As UltraExplorerBarGroup
            Get
                If TypeOf indexOrKey Is String Then Return CType(Base(CStr(indexOrKey)), UltraExplorerBarGroup)
                Return CType(Base(CInt(indexOrKey)), UltraExplorerBarGroup)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return Base.Count
            End Get
        End Property
        Public Function Add(key As String, text As String) As UltraExplorerBarGroup
            Return Add(New UltraExplorerBarGroup(key) With {.Text = text})
        End Function
        Public Function Add(key As String) As UltraExplorerBarGroup
            Return Add(key, key)
        End Function
        Public Function Add(g As UltraExplorerBarGroup) As UltraExplorerBarGroup
            Base.Add(g)
            g.Expand()
            _bar.OnGroupAdded(g)
            Return g
        End Function
        Public Sub AddRange(groups As UltraExplorerBarGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub
        Public Sub Remove(g As UltraExplorerBarGroup)
            Base.Remove(g)
            _bar.OnGroupRemoved(g)
        End Sub
        Public Sub Clear()
            For Each g In Base.OfType(Of UltraExplorerBarGroup).ToList
                Remove(g)
            Next
        End Sub
        Public Function Exists(key As String) As Boolean
            Return Base.ContainsKey(key)
        End Function
        ''' <summary>Moves the group to the index.</summary>
        Public Sub Reposition(g As UltraExplorerBarGroup, index As Integer)
            Base.Remove(g)
            Base.Insert(Math.Max(0, Math.Min(index, Base.Count)), g)
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Base.OfType(Of UltraExplorerBarGroup).ToList.GetEnumerator
        End Function
    End Class

    Public Class GroupEventArgs : Inherits EventArgs
        Public Sub New(group As UltraExplorerBarGroup)
            Me.Group = group
        End Sub
        Public ReadOnly Property Group As UltraExplorerBarGroup
    End Class
    Public Class CancelableGroupEventArgs : Inherits CancelEventArgs
        Public Sub New(group As UltraExplorerBarGroup)
            Me.Group = group
        End Sub
        Public ReadOnly Property Group As UltraExplorerBarGroup
    End Class
    Public Class ItemEventArgs : Inherits EventArgs
        Public Sub New(item As UltraExplorerBarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As UltraExplorerBarItem
    End Class
    Public Class UltraExplorerBarGroupHeaderUIElement
        Inherits UIElement
        Public Property Group As UltraExplorerBarGroup
        Public ReadOnly Property ExplorerBar As UltraExplorerBar
            Get
                Return Group?.ExplorerBar
            End Get
        End Property
    End Class
    Public Class ItemUIElement
        Inherits UIElement
        Public Property Item As UltraExplorerBarItem
    End Class

    ''' <summary>
    ''' Unlike the real control, which draws its own groups and items, this stub is a TreeView.
    ''' Groups are root nodes and items are their child nodes, so TreeView members such as Nodes and
    ''' SelectedNode are reachable as well.
    ''' </summary>
    Public Class UltraExplorerBar
        Inherits TreeView
        Implements ISupportInitialize
        ''' <summary>The designer brackets its settings with these; nothing waits for the end.</summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Event ItemClick As EventHandler(Of ItemEventArgs)
        Public Event ItemAdded As EventHandler(Of ItemEventArgs)
        ''' <summary>
        ''' ItemRemoved is never raised in this stub, because Items.Remove and Items.Clear drop the
        ''' nodes without reporting them. The real bar reports removed items.
        ''' </summary>
        Public Event ItemRemoved As EventHandler(Of ItemEventArgs)
        Public Event ActiveItemChanged As EventHandler(Of ItemEventArgs)
        Public Event GroupAdded As EventHandler(Of GroupEventArgs)
        Public Event GroupRemoved As EventHandler(Of GroupEventArgs)
        Public Event GroupClick As EventHandler(Of GroupEventArgs)
        Public Event GroupExpanded As EventHandler(Of GroupEventArgs)
        Public Event GroupCollapsed As EventHandler(Of GroupEventArgs)
        ''' <summary>
        ''' GroupExpanding and GroupCollapsing are never raised in this stub, so setting Cancel
        ''' cannot stop a group from expanding or collapsing as it can in the real control.
        ''' </summary>
        Public Event GroupExpanding As EventHandler(Of CancelableGroupEventArgs)
        Public Event GroupCollapsing As EventHandler(Of CancelableGroupEventArgs)
        Public Event PropertyChanged As PropertyChangedEventHandler
        Public Sub New()
            Groups = New GroupsCollection(Me)
            HideSelection = False
            ShowLines = False : ShowRootLines = False : FullRowSelect = True
        End Sub
        Friend ReadOnly Property BaseNodes As TreeNodeCollection
            Get
                Return MyBase.Nodes
            End Get
        End Property
        Public ReadOnly Property Groups As GroupsCollection
        Public ReadOnly Property GroupSettings As New GroupSettings
        Public ReadOnly Property ItemSettings As New ItemSettings
        Public Property ViewStyle As UltraExplorerBarViewStyle
        Public Property Style As UltraExplorerBarStyle
        Public Property AcceptsFocus As DefaultableBoolean
        Public Property GroupSpacing As Integer
        Public Property Margins As New Margins
        Public Property AnimationEnabled As Boolean
        Public Property Appearance As New Appearance
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseLargeGroupHeaderImages As DefaultableBoolean
        Public Property TextRenderingMode As TextRenderingMode
        Public Property DrawFilter As IUIElementDrawFilter
        Public Property ImageSizeLarge As Size
        Public Property ImageSizeSmall As Size
        Public Property ShowDefaultContextMenu As Boolean
        Public Property ColumnSpacing As Integer
        Public Property ColumnCount As Integer
        Public Property NavigationSplitterAppearance As New Appearance
        Public Property NavigationOverflowButtonAreaAppearance As New Appearance
        Public Property NavigationMaxGroupHeaders As Integer
        Public Property NavigationCurrentGroupAreaHeaderVisible As Boolean
        Public Property NavigationAllowGroupReorder As Boolean
        Public Property AnimationSpeed As AnimationSpeed
        Public Property AutoScrollStyle As AutoScrollStyle
        Public Property UseFlatMode As DefaultableBoolean
        Public Property StyleSetName As String = ""
        Public Property ScrollBarLook As Object
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property ActiveItem As UltraExplorerBarItem
            Get
                Return TryCast(SelectedNode, UltraExplorerBarItem)
            End Get
            Set(value As UltraExplorerBarItem)
                SelectedNode = value
            End Set
        End Property
        Public Property SelectedGroup As UltraExplorerBarGroup
            Get
                Dim n = SelectedNode
                If TypeOf n Is UltraExplorerBarItem Then Return CType(n, UltraExplorerBarItem).Group
                Return TryCast(n, UltraExplorerBarGroup)
            End Get
            Set(value As UltraExplorerBarGroup)
                SelectedNode = value
            End Set
        End Property
        Public Event ActiveGroupChanged As EventHandler(Of GroupEventArgs)
        ''' <summary>The group last activated; setting it raises ActiveGroupChanged.</summary>
        Public Property ActiveGroup As UltraExplorerBarGroup
            Get
                Return iActiveGroup
            End Get
            Set(value As UltraExplorerBarGroup)
                If value Is iActiveGroup Then Return
                iActiveGroup = value
                If value IsNot Nothing Then RaiseEvent ActiveGroupChanged(Me, New GroupEventArgs(value))
            End Set
        End Property
        Private iActiveGroup As UltraExplorerBarGroup
        Public Function ItemFromPoint(p As Point) As UltraExplorerBarItem
            Return TryCast(GetNodeAt(p), UltraExplorerBarItem)
        End Function
        Public Function GroupFromPoint(p As Point) As UltraExplorerBarGroup
            Return TryCast(GetNodeAt(p), UltraExplorerBarGroup)
        End Function
        Public Sub RefreshHeaders()
            Invalidate()
        End Sub
        Friend Sub OnItemAdded(it As UltraExplorerBarItem)
            RaiseEvent ItemAdded(Me, New ItemEventArgs(it))
        End Sub
        Friend Sub OnGroupAdded(g As UltraExplorerBarGroup)
            RaiseEvent GroupAdded(Me, New GroupEventArgs(g))
        End Sub
        Friend Sub OnGroupRemoved(g As UltraExplorerBarGroup)
            RaiseEvent GroupRemoved(Me, New GroupEventArgs(g))
        End Sub
        Protected Overrides Sub OnNodeMouseClick(e As TreeNodeMouseClickEventArgs)
            MyBase.OnNodeMouseClick(e)
            If TypeOf e.Node Is UltraExplorerBarItem Then
                SelectedNode = e.Node
                RaiseEvent ItemClick(Me, New ItemEventArgs(CType(e.Node, UltraExplorerBarItem)))
            ElseIf TypeOf e.Node Is UltraExplorerBarGroup Then
                RaiseEvent GroupClick(Me, New GroupEventArgs(CType(e.Node, UltraExplorerBarGroup)))
            End If
        End Sub
        Protected Overrides Sub OnAfterSelect(e As TreeViewEventArgs)
            MyBase.OnAfterSelect(e)
            If TypeOf e.Node Is UltraExplorerBarItem Then RaiseEvent ActiveItemChanged(Me, New ItemEventArgs(CType(e.Node, UltraExplorerBarItem)))
        End Sub
        Protected Overrides Sub OnAfterExpand(e As TreeViewEventArgs)
            MyBase.OnAfterExpand(e)
            If TypeOf e.Node Is UltraExplorerBarGroup Then RaiseEvent GroupExpanded(Me, New GroupEventArgs(CType(e.Node, UltraExplorerBarGroup)))
        End Sub
        Protected Overrides Sub OnAfterCollapse(e As TreeViewEventArgs)
            MyBase.OnAfterCollapse(e)
            If TypeOf e.Node Is UltraExplorerBarGroup Then RaiseEvent GroupCollapsed(Me, New GroupEventArgs(CType(e.Node, UltraExplorerBarGroup)))
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinDock
    ''' <summary>A control that dockable panes rank by priority when they take the focus.</summary>
    Public Interface IDockingArea
        ReadOnly Property PriorityLevel As Integer
    End Interface
    Public Enum NavigatorStyle
        [Default] = 0 : VisualStudio2005 : VisualStudio2008 : VisualStudio2010 : Office2013
        ExcelXpWithPreview
    End Enum
    Public Enum DragWindowStyle
        [Default] = 0 : Outline : OutlineWithIndicators : LayeredWindow : LayeredWindowWithIndicators
        WindowRegionOnly
    End Enum
    Public Enum DragIndicatorStyle
        [Default] = 0 : VisualStudio2005 : VisualStudio2008 : VisualStudio2010 : VisualStudio2012
        OutlineDockedWindow
    End Enum
    Public Enum WindowStyle
        [Default] = 0 : Office2003 : VisualStudio2005 : VisualStudio2008 : Office2007 : VisualStudio2010 : VisualStudio2012
        SlideButtons
    End Enum
    Public Enum CaptionStyle
        [Default] = 0 : Standard : VisualStudio2003 : VisualStudio2005 : Office2007 : VisualStudio2010
        VS2005
    End Enum
    Public Enum Location
        [Default] = 0 : Top : Bottom : Left : Right
    End Enum
    Public Enum DockedLocation
        Floating = 0 : DockedTop : DockedBottom : DockedLeft : DockedRight
    End Enum

    Public Class DockPaneSettings
        Public Property ActiveCaptionAppearance As New Appearance
        Public Property ActiveTabAppearance As New Appearance
        Public Property Appearance As New Appearance
        Public Property CaptionAppearance As New Appearance
        Public Property SelectedSlidingGroupAppearance As New Appearance
        Public Property SelectedTabAppearance As New Appearance
        Public Property TabAppearance As New Appearance
        Public Property HotTrackTabAppearance As New Appearance
        Public Property BorderStylePane As UIElementBorderStyle
        Public Property BorderStyleCaption As UIElementBorderStyle
        Public Property CanDisplayAsMdiChild As DefaultableBoolean
        Public Property AllowClose As DefaultableBoolean
        Public Property AllowFloating As DefaultableBoolean
        Public Property ShowCaption As DefaultableBoolean
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingTop As Integer
    End Class
    Public Class DockGroupSettings
        Public Property TabAreaAppearance As New Appearance
        Public Property TabLocation As Location
        Public Property TabSizing As UltraWinTabs.TabSizing
        Public Property TabStyle As UltraWinTabs.TabStyle
    End Class
    Public Class NavigatorSettings
        Public Property Enabled As Boolean
        Public Property IsPreviewVisible As DefaultableBoolean
        Public Property NavigatorStyle As NavigatorStyle
    End Class

    Public Class DockableControlPane
        Inherits DockablePaneBase
        Public Sub New(key As String, text As String, control As Control)
            Me.Key = key : Me.Text = text : Me.Control = control
        End Sub
        ''' <summary>The designer's form: the pane's id, its parent's and the float and dock positions.</summary>
        Public Sub New(id As Guid, floatingParentId As Guid, floatingIndex As Integer, dockedParentId As Guid, dockedIndex As Integer)
            ' Only the id is kept, as the Key. The parent ids and indexes are ignored, so the pane
            ' has no control, text or dock area until they are set.
            Me.Key = id.ToString
        End Sub
        Public Property OriginalControlBounds As Rectangle
        Public Property Key As String
        Public Property Text As String
        Public Property TextTab As String
        Public Property Control As Control
        Public ReadOnly Property Settings As New DockPaneSettings
        Public Property Closed As Boolean
            Get
                Return Control IsNot Nothing AndAlso Not Control.Visible
            End Get
            Set(value As Boolean)
                If Control IsNot Nothing Then Control.Visible = Not value
            End Set
        End Property
        Public Property Pinned As Boolean = True
        Public Sub Activate()
            Control?.Focus()
            Manager?.OnPaneActivated(Me)
        End Sub
        Public Sub Close()
            Closed = True
            Manager?.OnPaneShown(Me, False)
        End Sub
        Public Overrides Sub Show()
            Closed = False
            Manager?.OnPaneShown(Me, True)
        End Sub
        ''' <summary>The manager that holds the pane (set when it joins the manager's panes).</summary>
        Friend Property Manager As UltraDockManager
        ''' <summary>The dock area the pane stands in.</summary>
        Public Property DockAreaPane As DockAreaPane
        Public Property MaximumSize As Size
    End Class

    Public Class PaneCaptionUIElement
        Inherits UIElement
        Public Property Pane As DockableControlPane
    End Class
    Public Class PaneCaptionTextAreaUIElement
        Inherits UIElement
    End Class

    Public Class InitializePaneEventArgs : Inherits EventArgs
        Public Sub New(pane As DockableControlPane)
            Me.Pane = pane
        End Sub
        Public ReadOnly Property Pane As DockableControlPane
    End Class
    Public Class InitializeNavigatorItemEventArgs : Inherits EventArgs
        Public Property Pane As DockableControlPane
        Public Property Text As String
        Public Property Image As Image
    End Class
    Public Class BeforeNavigatorDisplayedEventArgs : Inherits CancelEventArgs
    End Class

    ''' <summary>Keeps the dockable panes of a form (their controls stay where they are docked) and the settings.</summary>
    Public Class UltraDockManager
        Inherits Component
        Implements ISupportInitialize
        ''' <summary>The designer brackets its settings with these; nothing waits for the end.</summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Event InitializePane As EventHandler(Of InitializePaneEventArgs)
        Public Event InitializeNavigatorItem As EventHandler(Of InitializeNavigatorItemEventArgs)
        Public Event BeforeNavigatorDisplayed As EventHandler(Of BeforeNavigatorDisplayedEventArgs)
        Public Event PropertyChanged As PropertyChangedEventHandler
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        ''' <summary>
        ''' The serialized state is ignored, so a manager built this way starts with no panes and
        ''' default settings. The real manager restores its saved layout from it.
        ''' </summary>
        Public Sub New(info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
        End Sub
        Private _visible As Boolean = True
        Public Overridable Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                For Each p In ControlPanes
                    If p.Control IsNot Nothing Then p.Control.Visible = value
                Next
            End Set
        End Property
        Public ReadOnly Property ControlPanes As New DockableControlPanesCollection
        Public ReadOnly Property DefaultPaneSettings As New DockPaneSettings
        Public ReadOnly Property DefaultGroupSettings As New DockGroupSettings
        Public ReadOnly Property NavigatorSettings As New NavigatorSettings
        Public Property SplitterBarAppearance As New Appearance
        Public Property UnpinnedTabAreaAppearance As New Appearance
        Public Property DrawFilter As IUIElementDrawFilter
        Public Property HostControl As Control
        Public Property AnimationEnabled As Boolean
        Public Property AutoHideDelay As Integer
        Public Property BorderStyleSplitterBars As UIElementBorderStyle
        Public Property BorderStyleUnpinnedTabArea As UIElementBorderStyle
        Public Property CaptionButtonStyle As UIElementButtonStyle
        Public Property CaptionStyle As CaptionStyle
        Public Property CompressUnpinnedTabs As Boolean
        Public Property DragIndicatorStyle As DragIndicatorStyle
        Public Property DragWindowColor As Color
        Public Property DragWindowStyle As DragWindowStyle
        Public Property ImageSizeCaption As Size
        Public Property ImageSizeTab As Size
        Public Property SplitterBarWidth As Integer
        Public Property UseAppStyling As Boolean = True
        Public Property UseFlatMode As DefaultableBoolean
        Public Property UseOsThemes As DefaultableBoolean
        Public Property VerticalCaptionGrabHandleHeight As Integer
        Public Property WindowStyle As WindowStyle
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowPinButton As Boolean = True
        Public Property ShowMenuButton As DefaultableBoolean
        Public Property LayoutStyle As DockAreaLayoutStyle
        Public Property Enabled As Boolean = True
        Public ReadOnly Property DockAreas As New DockAreasCollection(Me)
        Public Function DockControls(controls As Control(), location As DockedLocation) As DockableControlPane
            Dim pane As DockableControlPane = Nothing
            For Each c In controls
                pane = New DockableControlPane(c.Name, c.Text, c)
                pane.Manager = Me
                pane.DockAreaPane = New DockAreaPane(location, Guid.NewGuid)
                ControlPanes.Add(pane)
                Select Case location
                    Case DockedLocation.DockedTop : c.Dock = DockStyle.Top
                    Case DockedLocation.DockedBottom : c.Dock = DockStyle.Bottom
                    Case DockedLocation.DockedLeft : c.Dock = DockStyle.Left
                    Case DockedLocation.DockedRight : c.Dock = DockStyle.Right
                End Select
                RaiseEvent InitializePane(Me, New InitializePaneEventArgs(pane))
            Next
            Return pane
        End Function
        ''' <summary>A control pane put into one of this manager's dock areas.</summary>
        Friend Sub AddAreaPane(area As DockAreaPane, pane As DockableControlPane)
            pane.Manager = Me : pane.DockAreaPane = area
            If Not ControlPanes.Contains(pane) Then ControlPanes.Add(pane)
        End Sub
        Public Function PaneFromControl(c As Control) As DockableControlPane
            Return ControlPanes.FirstOrDefault(Function(p) p.Control Is c)
        End Function
        Public Event AfterDockChange As EventHandler(Of PaneEventArgs)
        Public Event PaneActivate As EventHandler(Of ControlPaneEventArgs)
        Public Event PaneDeactivate As EventHandler(Of ControlPaneEventArgs)
        Public Event PaneDisplayed As EventHandler(Of PaneDisplayedEventArgs)
        Public Event PaneHidden As EventHandler(Of PaneHiddenEventArgs)
        ''' <summary>A pane of this manager was shown (Show) or closed (Close).</summary>
        Friend Sub OnPaneShown(pane As DockableControlPane, shown As Boolean)
            If shown Then
                RaiseEvent PaneDisplayed(Me, New PaneDisplayedEventArgs(pane))
            Else
                RaiseEvent PaneHidden(Me, New PaneHiddenEventArgs(pane))
            End If
            RaiseEvent AfterDockChange(Me, New PaneEventArgs(pane))
        End Sub
        ''' <summary>A pane of this manager took the focus.</summary>
        Friend Sub OnPaneActivated(pane As DockableControlPane)
            ' Every other pane gets PaneDeactivate on each activation, even panes that were not
            ' active. The real manager reports deactivation only for the pane that loses the
            ' focus.
            For Each p In ControlPanes
                If p IsNot pane Then RaiseEvent PaneDeactivate(Me, New ControlPaneEventArgs(p))
            Next
            RaiseEvent PaneActivate(Me, New ControlPaneEventArgs(pane))
        End Sub
    End Class
End Namespace
