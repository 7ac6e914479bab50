' Stand-in for Infragistics.Win.UltraWinTabControl, UltraWinTabs and UltraWinTabbedMdi, written
' from what the project's files call. UltraTabControl is a TabControl showing its Tabs (each with
' its UltraTabPageControl) and raising the tab events.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinTabs
    ''' <summary>
    ''' Stands in for the Infragistics tab controls on top of a Windows Forms TabControl, so the
    ''' enums and appearance properties are only kept and drive no drawing. Each UltraTab keeps its
    ''' text, visibility and enabled state and pushes them to its page. Any change to the Tabs
    ''' collection, and each change of a tab's Visible, runs SyncPages. SyncPages rebuilds TabPages
    ''' from the visible tabs in collection order and sets _syncing meanwhile, so the selection
    ''' events raise nothing. A selection made in the TabControl raises the cancelable
    ''' SelectedTabChanging, which is also cancelled for a disabled tab. Then SelectedTabChanged and
    ''' ActiveTabChanged are raised, both carrying the previous tab.
    ''' </summary>
    Public Enum TabOrientation
        [Default] = 0 : TopLeft : TopRight : BottomLeft : BottomRight : LeftTop : LeftBottom : RightTop : RightBottom
    End Enum
    Public Enum TabStyle
        [Default] = 0 : Flat : PropertyPage : Office2003 : Office2007Ribbon : Office2010Ribbon : VisualStudio2005 : VisualStudio2008 : Excel
        VisualStudio
    End Enum
    Public Enum TabSizing
        [Default] = 0 : AutoSize : Fixed : Justified : Compressed : TabsPerRow : SizeToFit
        Shrink
    End Enum
    Public Enum TabLayoutStyle
        [Default] = 0 : SingleRowAutoSize : SingleRowTabsPerRow : SingleRowFixed : SingleRowCompressed : SingleRowSizeToFit : MultiRowAutoSize : MultiRowTabsPerRow : MultiRowFixed : MultiRowSizeToFit : SingleRowJustified
        MultiRowTabStackingLeft
        ScrollWithSpinner
    End Enum
    Public Enum TabCloseButtonVisibility
        [Default] = 0 : Always : Never : WhenSelectedOrHotTracked : WhenSelected : WhenHotTracked
    End Enum
    Public Enum TabCloseButtonLocation
        [Default] = 0 : None : Tab : HeaderArea
    End Enum
    Public Class TabItemButtonUIElement
        Inherits UIElement
        Public Property TabItem As Object
    End Class
    Public Class TabItemUIElement
        Inherits UIElement
        Public Property TabItem As Object
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinTabControl

    Public Enum ViewStyle
        [Default] = 0 : Standard : Office2003 : VisualStudio2005 : Office2007 : Office2010 : Office2013
        Excel
        Microsoft
        VisualStudio
    End Enum
    Public Enum UltraTabControlStyle
        [Default] = 0 : Flat : PropertyPage : PropertyPage2003 : VisualStudio : VisualStudio2003 : Wizard : Excel : OneNote : StateButtons : Office2007Ribbon : NotePage : NotePageFlat : Office2010Ribbon : VisualStudio2012Document : Button
        Billboard
        BorderAdvance
        ButtonAreaCoupled
        ButtonSharedControls
        Classic
        DockedTabsAlignedRightFlat
        ExcelTabs
        ExcelXP
        ExplorerBarPanel
        FlatBorders
        FlatThin
        FormCaptionAreaVDotNet
        FreeForm
        Hot
        HoverVibrant
        IE8Scroll
        NextTab
        Office2003
        Office2007
        Office2010
        Office2010Button
        Office2010WordPad
        OfficeXP
        OfficeXPCloseButtonOnTab
        OnStockExchange
        Outlook
        OutlookGroup
        OutlookNavigationBar
        OutlookNavigationPage
        Primary
        RoundedAutoForm
        SelectedTabOverlapsPaneBorder
        VS2005
        VisualStudio2005
        VisualStudio2005Dock
        VisualStudio2005Toolbox
        VisualStudio2008
        VisualStudio2008Toolbox
        Wide
        WindowsVista
        WindowsXPCommand
        WindowsXPCommandArea
        WorksheetFillEditors
    End Enum

    ''' <summary>The page of one tab: a TabPage.</summary>
    Public Class UltraTabPageControl
        Inherits TabPage
        Friend Tab_ As UltraTab
        Public ReadOnly Property Tab As UltraTab
            Get
                Return Tab_
            End Get
        End Property
    End Class
    ''' <summary>Controls shown on every tab; kept out of the tab row.</summary>
    Public Class UltraTabSharedControlsPage
        Inherits UltraTabPageControl
    End Class

    Public Class UltraTab
        ''' <summary>Set by designers after ApplyResources; appearance resources are applied as they are set.</summary>
        Public Property ForceApplyResources As String
        Public Sub New()
        End Sub
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Friend Owner As UltraTabControlBase
        Private _text As String = "", _visible As Boolean = True, _enabled As Boolean = True
        Public Property Key As String = ""
        Public Property Tag As Object
        Public Property Appearance As New Appearance
        Public Property ActiveAppearance As New Appearance
        Public Property SelectedAppearance As New Appearance
        Public Property ClientAreaAppearance As New Appearance
        Public Property HotTrackAppearance As New Appearance
        Public Property ToolTipText As String
        Public Property FixedWidth As Integer
        Public Property AllowClosing As DefaultableBoolean
        Public Property Index As Integer
        Public Property VisibleIndex As Integer
        Private _page As UltraTabPageControl
        Public Property TabPage As UltraTabPageControl
            Get
                Return _page
            End Get
            Set(value As UltraTabPageControl)
                _page = value
                If value IsNot Nothing Then value.Tab_ = Me : value.Text = _text
            End Set
        End Property
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                If _page IsNot Nothing Then _page.Text = _text
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Owner?.SyncPages()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                If _page IsNot Nothing Then _page.Enabled = value
            End Set
        End Property
        Public Property Active As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
            Set(value As Boolean)
                If value AndAlso Owner IsNot Nothing Then Owner.SelectedTab = Me
            End Set
        End Property
        Public Property Selected As Boolean
            Get
                Return Active
            End Get
            Set(value As Boolean)
                Active = value
            End Set
        End Property
        Public ReadOnly Property TabControl As UltraTabControlBase
            Get
                Return Owner
            End Get
        End Property
        ''' <summary>
        ''' Empty in this stub, while in Infragistics it scrolls the tab row so that this tab is in
        ''' view.
        ''' </summary>
        Public Sub EnsureTabInView()
        End Sub
        Public Sub Close()
            Visible = False
        End Sub
    End Class

    Public Class UltraTabsCollection
        Inherits KeyedItems(Of UltraTab)
        Private ReadOnly _owner As UltraTabControlBase
        Friend Sub New(owner As UltraTabControlBase)
            _owner = owner
            AddHandler CollectionChanged, Sub() owner.SyncPages()
        End Sub
        Protected Overrides Sub OnAdded(item As UltraTab)
            item.Owner = _owner
            For i = 0 To List.Count - 1
                List(i).Index = i
            Next
        End Sub
        Public Overloads Function Add(key As String, text As String) As UltraTab
            Dim t As New UltraTab(key) With {.Text = text}
            Add(t)
            Return t
        End Function
        Public Overloads Function Add(key As String) As UltraTab
            Return Add(key, key)
        End Function
        Public Overloads Function Add() As UltraTab
            Return Add("", "")
        End Function
    End Class

    Public Class SelectedTabChangedEventArgs : Inherits TabEventArgs
        Public Sub New(tab As UltraTab, previous As UltraTab)
            MyBase.New(tab) : PreviousSelectedTab = previous
        End Sub
        Public ReadOnly Property PreviousSelectedTab As UltraTab
    End Class
    Public Class SelectedTabChangingEventArgs : Inherits CancelEventArgs
        Public Sub New(tab As UltraTab)
            Me.Tab = tab
        End Sub
        Public ReadOnly Property Tab As UltraTab
    End Class
    Public Class ActiveTabChangedEventArgs : Inherits EventArgs
        Public Sub New(tab As UltraTab, previous As UltraTab)
            Me.Tab = tab : PreviousActiveTab = previous
        End Sub
        Public ReadOnly Property Tab As UltraTab
        Public ReadOnly Property PreviousActiveTab As UltraTab
    End Class
    Public Class InitializeTabEventArgs : Inherits EventArgs
        Public Sub New(tab As UltraTab)
            Me.Tab = tab
        End Sub
        Public ReadOnly Property Tab As UltraTab
    End Class
    Public Class TabClosingEventArgs : Inherits CancelEventArgs
        Public Sub New(tab As UltraTab)
            Me.Tab = tab
        End Sub
        Public ReadOnly Property Tab As UltraTab
    End Class

    ''' <summary>Tab control: a TabControl whose pages follow the Tabs collection.</summary>
    Public Class UltraTabControlBase
        Inherits TabControl
        Implements System.ComponentModel.ISupportInitialize
        ''' <summary>The designer brackets its settings with these; nothing waits for the end.</summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Private _syncing As Boolean
        Private _previous As UltraTab
        Public Event SelectedTabChanged As EventHandler(Of SelectedTabChangedEventArgs)
        Public Event SelectedTabChanging As EventHandler(Of SelectedTabChangingEventArgs)
        Public Event ActiveTabChanged As EventHandler(Of ActiveTabChangedEventArgs)
        Public Event InitializeTab As EventHandler(Of InitializeTabEventArgs)
        ''' <summary>
        ''' Declared but never raised in this stub, while Infragistics raises it before a tab is
        ''' closed.
        ''' </summary>
        Public Event TabClosing As EventHandler(Of TabClosingEventArgs)
        Public Event PropertyChanged As PropertyChangedEventHandler

        Public Sub New()
            Tabs = New UltraTabsCollection(Me)
        End Sub
        Public ReadOnly Property Tabs As UltraTabsCollection
        Public Property SharedControlsPage As UltraTabSharedControlsPage
        Public ReadOnly Property SharedControls As Control.ControlCollection
            Get
                If SharedControlsPage Is Nothing Then SharedControlsPage = New UltraTabSharedControlsPage
                Return SharedControlsPage.Controls
            End Get
        End Property
        Public Shadows Property Appearance As New Appearance
        Public Property SelectedTabAppearance As New Appearance
        Public Property ActiveTabAppearance As New Appearance
        Public Property ClientAreaAppearance As New Appearance
        Public Property HotTrackAppearance As New Appearance
        Public Property ScrollTrackAppearance As New Appearance
        Public Property ScrollButtonAppearance As New Appearance
        Public Property CloseButtonAppearance As New Appearance
        Public Property HotTrackCloseButtonAppearance As New Appearance
        Public Property PressedCloseButtonAppearance As New Appearance
        Public Property TabHeaderAreaAppearance As New Appearance
        Public Property TabListButtonAppearance As New Appearance
        Public Property TabPageMargins As New Margins
        Public Property TabPadding As Size
        Public Property TabSize As Size
        Public Property UseAppStyling As Boolean = True
        Public Property UseMnemonics As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property ViewStyle As ViewStyle
        Public Property Style As UltraTabControlStyle
        Public Property TabButtonStyle As UIElementButtonStyle
        Public Property UseHotTracking As DefaultableBoolean
        Public Property UseFlatMode As DefaultableBoolean
        Public Property MaxVisibleTabRows As Integer
        Public Property ScrollButtonStyle As UIElementButtonStyle
        Public Property NavigationStyle As NavigationStyle
        Public Property AllowTabClosing As Boolean
        Public Property AllowTabMoving As Boolean
        Public Property TextOrientation As UltraWinTabs.TextOrientation
        Public Property ShowPartialTabs As DefaultableBoolean
        Public Property TabCloseButtonAlignment As UltraWinTabs.TabCloseButtonAlignment
        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                If value <> Color.Empty Then BackColor = value
            End Set
        End Property
        Public Property InterTabSpacing As DefaultableInteger
        Public Property InterRowSpacing As DefaultableInteger
        Public Property SpaceBeforeTabs As DefaultableInteger
        Public Property SpaceAfterTabs As DefaultableInteger
        Public Property TabLayoutStyle As UltraWinTabs.TabLayoutStyle
        Public Property TabOrientation As UltraWinTabs.TabOrientation
        Public Property TabCloseButtonVisibility As UltraWinTabs.TabCloseButtonVisibility
        Public Property CloseButtonLocation As UltraWinTabs.TabCloseButtonLocation
        Public Property ShowTabListButton As DefaultableBoolean
        Public Property ShowPartialTab As DefaultableBoolean
        Public Property ShowButtonSeparators As Boolean
        Public Property MinTabWidth As Integer
        Public Property DrawFilter As IUIElementDrawFilter
        Public Property CreationFilter As IUIElementCreationFilter
        Public Property TextRenderingMode As TextRenderingMode
        Public Property ScrollButtons As Integer
        Public Property ImageSize As Size = New Size(16, 16)
        Public Property StyleSetName As String = ""
        Public Shadows Property ImageList As ImageList
            Get
                Return MyBase.ImageList
            End Get
            Set(value As ImageList)
                MyBase.ImageList = value
            End Set
        End Property
        Public ReadOnly Property UIElement As New UIElement

        Protected Overrides Function CreateControlsInstance() As Control.ControlCollection
            Return New PageCollection(Me)
        End Function
        ''' <summary>Pages come from the Tabs; the shared page is kept aside, unless a tab shows it as its page.</summary>
        Private Class PageCollection
            Inherits TabControl.ControlCollection
            Private ReadOnly _owner As UltraTabControlBase
            Public Sub New(owner As UltraTabControlBase)
                MyBase.New(owner)
                _owner = owner
            End Sub
            Public Overrides Sub Add(value As Control)
                If TypeOf value Is UltraTabSharedControlsPage AndAlso Not _owner.Tabs.Cast(Of UltraTab).Any(Function(t) t.TabPage Is value) Then
                    _owner.SharedControlsPage = CType(value, UltraTabSharedControlsPage)
                    Return
                End If
                If TypeOf value Is TabPage Then
                    MyBase.Add(value)
                ElseIf _owner.SharedControlsPage IsNot Nothing Then
                    _owner.SharedControlsPage.Controls.Add(value)
                End If
            End Sub
        End Class

        Friend Sub SyncPages()
            If _syncing Then Return
            _syncing = True
            Try
                Dim sel = SelectedTab
                Dim wanted As New List(Of TabPage)
                For Each t In Tabs
                    If t.TabPage Is Nothing Then t.TabPage = New UltraTabPageControl
                    t.TabPage.Text = t.Text
                    If t.Visible Then wanted.Add(t.TabPage)
                Next
                Dim same = wanted.Count = TabPages.Count AndAlso Enumerable.Range(0, wanted.Count).All(Function(i) TabPages(i) Is wanted(i))
                If Not same Then
                    SuspendLayout()
                    For Each p In TabPages.Cast(Of TabPage).ToList
                        If Not wanted.Contains(p) Then TabPages.Remove(p)
                    Next
                    For i = 0 To wanted.Count - 1
                        If TabPages.IndexOf(wanted(i)) <> i Then
                            If TabPages.Contains(wanted(i)) Then TabPages.Remove(wanted(i))
                            TabPages.Insert(i, wanted(i))
                        End If
                    Next
                    ResumeLayout()
                End If
                If sel IsNot Nothing AndAlso sel.Visible AndAlso sel.TabPage IsNot Nothing Then MyBase.SelectedTab = sel.TabPage
            Finally
                _syncing = False
            End Try
        End Sub

        Public Shadows Property SelectedTab As UltraTab
            Get
                Dim p = TryCast(MyBase.SelectedTab, UltraTabPageControl)
                Return If(p Is Nothing, Nothing, p.Tab)
            End Get
            Set(value As UltraTab)
                If value Is Nothing OrElse value.TabPage Is Nothing Then Return
                If Not TabPages.Contains(value.TabPage) Then SyncPages()
                If TabPages.Contains(value.TabPage) Then MyBase.SelectedTab = value.TabPage
            End Set
        End Property
        ''' <summary>
        ''' The active tab is always the selected tab in this stub, while in Infragistics the active
        ''' tab (the one with focus) can differ from the selected one.
        ''' </summary>
        Public Property ActiveTab As UltraTab
            Get
                Return SelectedTab
            End Get
            Set(value As UltraTab)
                SelectedTab = value
            End Set
        End Property
        Public Function TabFromPoint(p As Point) As UltraTab
            For i = 0 To TabCount - 1
                If GetTabRect(i).Contains(p) Then
                    Dim pg = TryCast(TabPages(i), UltraTabPageControl)
                    Return If(pg Is Nothing, Nothing, pg.Tab)
                End If
            Next
            Return Nothing
        End Function
        ''' <summary>
        ''' Ignores its argument in this stub, while in Infragistics it carries out the given tab
        ''' control action, such as selecting the next tab.
        ''' </summary>
        Public Sub PerformAction(action As Object)
        End Sub
        ''' <summary>
        ''' Only suspends layout in this stub, so the control keeps painting, while in Infragistics
        ''' it holds back painting until EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
            SuspendLayout()
        End Sub
        Public Sub EndUpdate()
            ResumeLayout()
        End Sub
        Protected Overrides Sub OnCreateControl()
            SyncPages()
            For Each t In Tabs
                RaiseEvent InitializeTab(Me, New InitializeTabEventArgs(t))
            Next
            MyBase.OnCreateControl()
            _previous = SelectedTab
        End Sub
        Protected Overrides Sub OnSelecting(e As TabControlCancelEventArgs)
            MyBase.OnSelecting(e)
            If _syncing Then Return
            Dim p = TryCast(e.TabPage, UltraTabPageControl)
            If p Is Nothing OrElse p.Tab Is Nothing Then Return
            Dim c As New SelectedTabChangingEventArgs(p.Tab)
            RaiseEvent SelectedTabChanging(Me, c)
            e.Cancel = c.Cancel OrElse Not p.Tab.Enabled
        End Sub
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If _syncing Then Return
            Dim t = SelectedTab
            If t Is _previous Then Return
            Dim prev = _previous
            _previous = t
            RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(t, prev))
            RaiseEvent ActiveTabChanged(Me, New ActiveTabChangedEventArgs(t, prev))
        End Sub
    End Class

    Public Class UltraTabControl
        Inherits UltraTabControlBase
    End Class
    Public Class UltraTabStripControl
        Inherits UltraTabControlBase
    End Class
End Namespace
