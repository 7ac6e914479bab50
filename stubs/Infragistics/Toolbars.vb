' Stand-in for Infragistics.Win.UltraWinToolbars (UltraToolbarsManager, its tools, toolbars and
' dock areas), written from what the project's files call. Dock areas show the manager's
' toolbars as ToolStrips (a MenuStrip for the main menu bar); a click raises ToolClick with the
' tool, whose Key names it.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinToolbars

#Region "Enums"
    Public Enum RuntimeCustomizationOptions
        None = 0 : AllowCustomizeDialog = 1 : AllowAltClickToolDragging = 2 : AllowImageEditing = 4
    End Enum
    Public Enum ToolbarStyle
        [Default] = 0 : Office2000 : OfficeXP : Office2003 : VisualStudio2005 : Office2007 : Office2010 : Office2013 : WindowsVista : ScenicRibbon
        WindowsXP
        WindowsXPCommandBar
    End Enum
    Public Enum ToolDisplayStyle
        [Default] = 0 : ImageOnlyOnToolbars : TextOnlyAlways : TextOnlyInMenus : ImageAndText : DefaultForToolType
        ImageAndTextOnRight
        ImageAndTextOnRightAligned
        ImageAndTextOnly
        ImageOnly
        ImageOnlyOnFlatBackground
        ImageOnlyOnMenus
        TextOnly
    End Enum
    Public Enum GrabHandleStyle
        [Default] = 0 : None : Hidden : Office2000 : OfficeXP : Office2003 : VisualStudio2005 : Office2007
        Always
        Caption
        [Double]
        Edge
        Edges
        Etched
        Fixed
        Flat
        Flip
        MultiBar
        Near
        NoGlyph
        NoGrabHandles
        NotPresent
        RaisedWithAlwaysVisibleHandle
        RoundedRaised
        [Single]
        Solid
        Standard
        VerticalRows
        WhenToolbarIsFloating
    End Enum
    Public Enum DockedPosition
        Top = 0 : Bottom : Left : Right : Floating
    End Enum
    Public Enum PropertyIds
        DockWithinContainer = 1 : Tools : Toolbars : Caption : Visible : Enabled : Checked : Value
    End Enum
    Public Enum StateButtonToolbarDisplayStyle
        [Default] = 0 : Glyph : Inherit
        OnlyText
    End Enum
    Public Enum StateButtonMenuDisplayStyle
        [Default] = 0 : DisplayCheckmark : DisplayToolImage
        Inherit
        AlwaysShowButtonText
    End Enum
#End Region

#Region "Tool properties"
    Public Class AppearancesHolder
        Friend Owner As SharedProps
        Public Property PressedAppearance As New Appearance
        Public Property HotTrackAppearance As New Appearance
        Private _app As Appearance
        Public Property Appearance As Appearance
            Get
                If _app Is Nothing Then
                    _app = New Appearance
                    AddHandler _app.PropertyChanged, AddressOf AppearanceChanged
                End If
                Return _app
            End Get
            Set(value As Appearance)
                _app = If(value, New Appearance)
                AddHandler _app.PropertyChanged, AddressOf AppearanceChanged
                AppearanceChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Private Sub AppearanceChanged(sender As Object, e As EventArgs)
            If Owner IsNot Nothing Then Owner.Changed()
        End Sub
    End Class

    ''' <summary>Properties that every instance of a tool key shares.</summary>
    Public Class SharedProps
        Public Property MinWidth As Integer
        Friend Tool As ToolBase
        Public Sub New()
            AppearancesSmall = New AppearancesHolder With {.Owner = Me}
            AppearancesLarge = New AppearancesHolder With {.Owner = Me}
        End Sub
        Friend Sub Changed()
            If Tool IsNot Nothing AndAlso Tool.ToolbarsManager IsNot Nothing Then Tool.ToolbarsManager.RefreshTool(Tool.Key)
        End Sub
        Private _caption As String = "", _visible As Boolean = True, _enabled As Boolean = True
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : Changed()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Changed()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : Changed()
            End Set
        End Property
        Public ReadOnly Property AppearancesSmall As AppearancesHolder
        Public ReadOnly Property AppearancesLarge As AppearancesHolder
        Public Property ToolTipText As String = ""
        Public Property DescriptionOnMenu As String = ""
        Public Property Shortcut As Shortcut
        Public Property Tag As Object
        Public Property DisplayStyle As ToolDisplayStyle
        Public Property Spring As Boolean
        Public Property Priority As Integer
        Public Property Category As String = ""
        Public Property CustomizerCaption As String = ""
        Public Property Width As Integer
        Public Property MergeOrder As Integer
        Public Property ShowInCustomizer As Boolean = True
        Public Property AllowMultipleInstances As Boolean = True
        Public Property CustomizerDescription As String
    End Class

    ''' <summary>Properties of one place where a tool is shown.</summary>
    Public Class InstanceProps
        Public Property IsFirstInGroup As Boolean
        Public Property Caption As String
        Public Property Visible As DefaultableBoolean
        Public Property Width As Integer
        Public Property Spring As DefaultableBoolean
        Public Property DisplayStyle As ToolDisplayStyle
        Public Property AppearancesSmall As New AppearancesHolder
        Public Property MinimumSizeOnRibbon As Integer
        Public Property PreferredSizeOnRibbon As Integer
    End Class
#End Region

#Region "Tools"
    Public MustInherit Class ToolBase
        Public Sub New(key As String)
            Me.Key = key
            SharedPropsInternal = New SharedProps With {.Tool = Me}
        End Sub
        Public ReadOnly Property Key As String
        Public ReadOnly Property SharedPropsInternal As SharedProps
        Public ReadOnly Property InstanceProps As New InstanceProps
        Friend Manager As UltraToolbarsManager
        Friend Shown As ToolStripItem
        Public Property Tag As Object
        Public ReadOnly Property ToolbarsManager As UltraToolbarsManager
            Get
                Return Manager
            End Get
        End Property
        ''' <summary>The tool of this key in the manager's Tools, whose shared properties all instances use.</summary>
        Friend ReadOnly Property Root As ToolBase
            Get
                If Manager IsNot Nothing AndAlso Manager.Tools.Contains(Me) Then Return Me
                If Manager IsNot Nothing AndAlso Manager.Tools.Exists(Key) Then Return Manager.Tools(Key)
                Return Me
            End Get
        End Property
        Public ReadOnly Property SharedProps As SharedProps
            Get
                Return Root.SharedPropsInternal
            End Get
        End Property
        Public ReadOnly Property IsRootTool As Boolean
            Get
                Return Root Is Me
            End Get
        End Property
        Public ReadOnly Property EnabledResolved As Boolean
            Get
                Return SharedProps.Enabled
            End Get
        End Property
        Public ReadOnly Property VisibleResolved As Boolean
            Get
                Return SharedProps.Visible
            End Get
        End Property
        Public Property CaptionResolved As String
            Get
                Return If(InstanceProps.Caption, SharedProps.Caption)
            End Get
            Set(value As String)
                InstanceProps.Caption = value
            End Set
        End Property
        ''' <summary>A new instance of the same key and type.</summary>
        Public Overridable Function Clone() As ToolBase
            Dim t = CType(Activator.CreateInstance(Me.GetType, Key), ToolBase)
            t.Manager = Manager
            Return t
        End Function
        Friend Overridable Function MakeItem(inMenu As Boolean) As ToolStripItem
            Return If(inMenu, CType(New ToolStripMenuItem, ToolStripItem), New ToolStripButton)
        End Function
        Friend Overridable Sub UpdateItem()
            If Shown Is Nothing Then Return
            Dim sp = SharedProps
            Shown.Text = CaptionResolved
            Shown.Visible = sp.Visible AndAlso InstanceProps.Visible <> DefaultableBoolean.False
            Shown.Enabled = sp.Enabled
            Shown.ToolTipText = sp.ToolTipText
            Dim img = TryCast(sp.AppearancesSmall.Appearance.Image, Image)
            If img Is Nothing AndAlso sp.AppearancesSmall.Appearance.Image IsNot Nothing AndAlso Manager IsNot Nothing Then img = sp.AppearancesSmall.Appearance.GetImage(Manager.ImageListSmall)
            Shown.Image = img
            Dim style = If(InstanceProps.DisplayStyle <> ToolDisplayStyle.Default, InstanceProps.DisplayStyle, sp.DisplayStyle)
            If style = ToolDisplayStyle.TextOnlyAlways Then
                Shown.DisplayStyle = ToolStripItemDisplayStyle.Text
            ElseIf style = ToolDisplayStyle.ImageOnlyOnToolbars AndAlso Not TypeOf Shown Is ToolStripMenuItem AndAlso img IsNot Nothing Then
                Shown.DisplayStyle = ToolStripItemDisplayStyle.Image
            Else
                Shown.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            End If
            ' The manager clicks the tool on its shortcut; a menu item only shows the keys.
            Dim mi = TryCast(Shown, ToolStripMenuItem)
            If mi IsNot Nothing AndAlso sp.Shortcut <> Shortcut.None Then mi.ShortcutKeyDisplayString = TypeDescriptor.GetConverter(GetType(Keys)).ConvertToString(CType(sp.Shortcut, Keys))
        End Sub
    End Class

    Public Class ButtonTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class LabelTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Friend Overrides Function MakeItem(inMenu As Boolean) As ToolStripItem
            Return New ToolStripLabel
        End Function
    End Class

    ''' <summary>A button that stays pressed (Checked); a kind of button tool, as the main window (020) treats it.</summary>
    Public Class StateButtonTool
        Inherits ButtonTool
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        ''' <summary>Key and the key of its option set (empty: none).</summary>
        Public Sub New(key As String, optionSetKey As String)
            MyBase.New(key)
            PendingSetKey = optionSetKey
        End Sub
        ''' <summary>The option set's key given before the tool had a manager; Adopt joins the set.</summary>
        Friend PendingSetKey As String
        Private _checked As Boolean
        Private _set As OptionSet
        Public Property MenuDisplayStyle As StateButtonMenuDisplayStyle
        Public Property ToolbarDisplayStyle As StateButtonToolbarDisplayStyle
        Public Property OptionSet As OptionSet
            Get
                Return CType(Root, StateButtonTool)._set
            End Get
            Set(value As OptionSet)
                CType(Root, StateButtonTool)._set = value
                If value IsNot Nothing AndAlso Not value.Members.Contains(CType(Root, StateButtonTool)) Then value.Members.Add(CType(Root, StateButtonTool))
            End Set
        End Property
        Public Property OptionSetKey As String
            Get
                Return If(OptionSet Is Nothing, Nothing, OptionSet.Key)
            End Get
            Set(value As String)
                If Manager IsNot Nothing AndAlso value IsNot Nothing AndAlso Manager.OptionSets.Exists(value) Then OptionSet = Manager.OptionSets(value) Else PendingSetKey = value
            End Set
        End Property
        ''' <summary>Shared by all instances of the key; checking one tool of an option set unchecks the others.</summary>
        Public Property Checked As Boolean
            Get
                Return CType(Root, StateButtonTool)._checked
            End Get
            Set(value As Boolean)
                Dim r = CType(Root, StateButtonTool)
                If r._checked = value Then Return
                If Not value AndAlso r._set IsNot Nothing AndAlso Not r._set.AllowAllUp Then
                    ' The last checked tool of a set that allows no empty choice stays checked.
                    If Manager Is Nothing OrElse Not Manager.Tools.OfType(Of StateButtonTool).Any(Function(t) t IsNot r AndAlso t._set Is r._set AndAlso t._checked) Then Return
                End If
                r._checked = value
                If value AndAlso r._set IsNot Nothing AndAlso Manager IsNot Nothing Then
                    For Each t In Manager.Tools.OfType(Of StateButtonTool)()
                        If t IsNot r AndAlso t._set Is r._set AndAlso t._checked Then
                            t._checked = False
                            Manager.RefreshTool(t.Key)
                        End If
                    Next
                End If
                If Manager IsNot Nothing Then Manager.RefreshTool(Key) : Manager.OnToolValueChanged(Me)
            End Set
        End Property
        Public Sub InitializeChecked(value As Boolean)
            CType(Root, StateButtonTool)._checked = value
            If Manager IsNot Nothing Then Manager.RefreshTool(Key)
        End Sub
        Friend Overrides Sub UpdateItem()
            MyBase.UpdateItem()
            If TypeOf Shown Is ToolStripMenuItem Then CType(Shown, ToolStripMenuItem).Checked = Checked
            If TypeOf Shown Is ToolStripButton Then CType(Shown, ToolStripButton).Checked = Checked
        End Sub
    End Class

    Public Class PopupMenuTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
            Tools = New ToolsCollection(Me)
        End Sub
        ''' <summary>The tools of the menu; an instance on a toolbar shows the root tool's.</summary>
        Public ReadOnly Property Tools As ToolsCollection
        Public Property Settings As New PopupMenuSettings
        Public Property DropDownArrowStyle As Integer
        ''' <summary>
        ''' Reads only the dropdown of the shown toolbar or menu item. A menu opened by ShowPopup or
        ''' SetContextMenuUltra is a separate ContextMenuStrip, so IsOpen stays False and ClosePopup
        ''' does nothing for it. In Infragistics, IsOpen is True whenever the popup is open.
        ''' </summary>
        Public ReadOnly Property IsOpen As Boolean
            Get
                Dim d = TryCast(Shown, ToolStripDropDownItem)
                Return d IsNot Nothing AndAlso d.DropDown.Visible
            End Get
        End Property
        Public Sub DropDown()
            Dim d = TryCast(Shown, ToolStripDropDownItem)
            If d IsNot Nothing Then d.ShowDropDown()
        End Sub
        Public Sub ClosePopup()
            Dim d = TryCast(Shown, ToolStripDropDownItem)
            If d IsNot Nothing Then d.HideDropDown()
        End Sub
        Friend Overrides Function MakeItem(inMenu As Boolean) As ToolStripItem
            Return If(inMenu, CType(New ToolStripMenuItem, ToolStripItem), New ToolStripDropDownButton)
        End Function
    End Class
    Public Class PopupMenuSettings
        Public Property IsSideStripVisible As DefaultableBoolean
        Public Property SideStripWidth As Integer
        Public Property Appearance As New Appearance
        Public Property ToolAppearance As New Appearance
        Public Property SideStripAppearance As New Appearance
        Public Property SideStripText As String
        Public Property SideStripImagePadding As Integer
        Public Property ToolDisplayStyle As ToolDisplayStyle
    End Class

    Public Class ComboBoxTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public Property ValueList As New ValueList
        Public Property DropDownStyle As DropDownStyle
        Private _index As Integer = -1
        Public Property SelectedIndex As Integer
            Get
                Return _index
            End Get
            Set(value As Integer)
                _index = value
                Dim c = TryCast(Shown, ToolStripComboBox)
                If c IsNot Nothing AndAlso c.SelectedIndex <> value Then c.SelectedIndex = value
                If Manager IsNot Nothing Then Manager.OnToolValueChanged(Me)
            End Set
        End Property
        Public Property SelectedItem As ValueListItem
            Get
                If _index < 0 OrElse _index >= ValueList.ValueListItems.Count Then Return Nothing
                Return ValueList.ValueListItems(_index)
            End Get
            Set(value As ValueListItem)
                SelectedIndex = ValueList.ValueListItems.IndexOf(value)
            End Set
        End Property
        Public Property Value As Object
            Get
                Dim it = SelectedItem
                Return If(it Is Nothing, Nothing, it.DataValue)
            End Get
            Set(value As Object)
                Dim it = ValueList.FindByDataValue(value)
                SelectedIndex = If(it Is Nothing, -1, ValueList.ValueListItems.IndexOf(it))
            End Set
        End Property
        Public ReadOnly Property Text As String
            Get
                Dim it = SelectedItem
                Return If(it Is Nothing, "", it.DisplayText)
            End Get
        End Property
        Friend Overrides Function MakeItem(inMenu As Boolean) As ToolStripItem
            Dim c As New ToolStripComboBox With {.DropDownStyle = If(DropDownStyle = DropDownStyle.DropDown, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)}
            For Each it In ValueList.ValueListItems
                c.Items.Add(it)
            Next
            c.SelectedIndex = If(_index < c.Items.Count, _index, -1)
            AddHandler c.SelectedIndexChanged, Sub()
                                                   If c.SelectedIndex <> _index Then SelectedIndex = c.SelectedIndex
                                               End Sub
            Return c
        End Function
    End Class

    Public Class TextBoxTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Private _text As String = ""
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                Dim t = TryCast(Shown, ToolStripTextBox)
                If t IsNot Nothing AndAlso t.Text <> _text Then t.Text = _text
                If Manager IsNot Nothing Then Manager.OnToolValueChanged(Me)
            End Set
        End Property
        Public Property NullText As String = ""
        Friend Overrides Function MakeItem(inMenu As Boolean) As ToolStripItem
            Dim t As New ToolStripTextBox With {.Text = _text}
            AddHandler t.TextChanged, Sub()
                                          If t.Text <> _text Then Text = t.Text
                                      End Sub
            Return t
        End Function
        Friend Overrides Sub UpdateItem()
            Dim s = SharedProps
            Shown.Visible = s.Visible : Shown.Enabled = s.Enabled
            If s.Width > 0 Then Shown.Width = s.Width
        End Sub
    End Class

    Public Class ControlContainerTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public Property Control As Control
        Public Property CanSetWidth As Boolean
        ''' <summary>Name of the form's control that the tool shows when Control is not set.</summary>
        Public Property ControlName As String
        Friend Overrides Function MakeItem(inMenu As Boolean) As ToolStripItem
            If Control Is Nothing AndAlso Not String.IsNullOrEmpty(ControlName) AndAlso Manager IsNot Nothing AndAlso Manager.DockWithinContainer IsNot Nothing Then
                Control = Manager.DockWithinContainer.Controls.Find(ControlName, True).FirstOrDefault
            End If
            If Control Is Nothing Then Return New ToolStripLabel
            Return New ToolStripControlHost(Control)
        End Function
    End Class

    Public Class OptionSet
        Public Sub New(allowAllUp As Boolean, key As String)
            Me.AllowAllUp = allowAllUp : Me.Key = key
        End Sub
        ''' <summary>An option set with its key, whose buttons cannot all be up.</summary>
        Public Sub New(key As String)
            Me.New(False, key)
        End Sub
        Public Property AllowAllUp As Boolean
        Public ReadOnly Property Key As String
        Friend ReadOnly Members As New List(Of StateButtonTool)
        ''' <summary>The checked tool of the set (Nothing when none is).</summary>
        Public ReadOnly Property SelectedTool As StateButtonTool
            Get
                Return Members.FirstOrDefault(Function(t) t.Checked)
            End Get
        End Property
    End Class
    Public Class OptionSetsCollection
        Inherits KeyedItems(Of OptionSet)
        Public Overloads Function Add(allowAllUp As Boolean, key As String) As OptionSet
            Dim o As New OptionSet(allowAllUp, key)
            MyBase.Add(o)
            Return o
        End Function
    End Class

    ''' <summary>Tools of the manager (the root tools), of a toolbar or of a popup menu.</summary>
    Public Class ToolsCollection
        Inherits KeyedItems(Of ToolBase)
        Friend Manager As UltraToolbarsManager
        Friend ReadOnly Owner As Object
        Friend Sub New(owner As Object)
            Me.Owner = owner
        End Sub
        Private ReadOnly Property Mgr As UltraToolbarsManager
            Get
                If Manager IsNot Nothing Then Return Manager
                If TypeOf Owner Is ToolBase Then Return CType(Owner, ToolBase).Manager
                If TypeOf Owner Is UltraToolbar Then Return CType(Owner, UltraToolbar).Manager
                Return Nothing
            End Get
        End Property
        Protected Overrides Sub OnAdded(item As ToolBase)
            If Manager IsNot Nothing Then Manager.Adopt(item)
            If item.Manager Is Nothing Then item.Manager = Mgr
        End Sub
        Protected Overrides Sub OnRemoved(item As ToolBase)
            If item.Shown IsNot Nothing Then item.Shown.Dispose() : item.Shown = Nothing
        End Sub
        ''' <summary>Adds an instance of the manager's tool of this key.</summary>
        Public Function AddTool(key As String) As ToolBase
            Return InsertTool(Count, key)
        End Function
        Public Function InsertTool(index As Integer, key As String) As ToolBase
            Dim m = Mgr
            If m Is Nothing OrElse Not m.Tools.Exists(key) Then Throw New ArgumentException("Tool not found: " & key)
            Dim t = m.Tools(key).Clone
            Insert(Math.Min(index, Count), t)
            Return t
        End Function
        Public Sub AddToolRange(keys As String())
            For Each k In keys
                AddTool(k)
            Next
        End Sub
        Public Shadows Function GetEnumerator() As ToolEnumerator
            Return New ToolEnumerator(List.ToArray)
        End Function
    End Class
    ''' <summary>Walks the tools of a collection as they stood when it was made.</summary>
    Public Class ToolEnumerator
        Implements IEnumerator(Of ToolBase)
        Private ReadOnly Tools As ToolBase()
        Private Index As Integer = -1
        Friend Sub New(tools As ToolBase())
            Me.Tools = tools
        End Sub
        Public ReadOnly Property Current As ToolBase Implements IEnumerator(Of ToolBase).Current
            Get
                Return Tools(Index)
            End Get
        End Property
        Private ReadOnly Property CurrentObject As Object Implements IEnumerator.Current
            Get
                Return Current
            End Get
        End Property
        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            Index += 1
            Return Index < Tools.Length
        End Function
        Public Sub Reset() Implements IEnumerator.Reset
            Index = -1
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
#End Region

#Region "Toolbars"
    Public Class ToolbarSettings
        Public Property PopupStyle As PopupStyle
        Friend Owner As Object
        Public Property AllowCustomize As DefaultableBoolean
        Public Property AllowHiding As DefaultableBoolean
        Public Property AllowFloating As DefaultableBoolean
        Public Property AllowDockTop As DefaultableBoolean
        Public Property AllowDockBottom As DefaultableBoolean
        Public Property AllowDockLeft As DefaultableBoolean
        Public Property AllowDockRight As DefaultableBoolean
        Public Property FillEntireRow As DefaultableBoolean
        Public Property GrabHandleStyle As GrabHandleStyle
        Public Property ToolDisplayStyle As ToolDisplayStyle
        Public Property Appearance As New Appearance
        Public Property ToolAppearance As New Appearance
        Public Property IconAreaAppearance As New Appearance
        Public Property HotTrackAppearance As New Appearance
        Public Property PressedAppearance As New Appearance
        Public Property DockedAppearance As New Appearance
        Public Property BorderStyleDocked As UIElementBorderStyle
        Public Property HotTracking As Boolean = True
        Public Property UseLargeImages As DefaultableBoolean
        Public Property ShowToolTips As DefaultableBoolean
        Public Property PaddingTop As Integer
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property ToolSpacing As Integer
    End Class

    Public Class UltraToolbar
        Public Sub New(key As String)
            Me.Key = key
            Tools = New ToolsCollection(Me)
            AddHandler Tools.CollectionChanged, Sub() Manager?.Rebuild()
        End Sub
        Public ReadOnly Property Key As String
        Public Property Text As String = ""
        Friend Manager As UltraToolbarsManager
        Public ReadOnly Property Tools As ToolsCollection
        Public ReadOnly Property NonInheritedTools As ToolsCollection
            Get
                Return Tools
            End Get
        End Property
        Public ReadOnly Property Settings As New ToolbarSettings
        Private _pos As DockedPosition = DockedPosition.Top, _visible As Boolean = True
        Public Property DockedPosition As DockedPosition
            Get
                Return _pos
            End Get
            Set(value As DockedPosition)
                _pos = value : Manager?.Rebuild()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Manager?.Rebuild()
            End Set
        End Property
        Public Property DockedColumn As Integer
        Public Property DockedRow As Integer
        Public Property IsMainMenuBar As Boolean
        Public Property IsStockToolbar As Boolean
        Public Property ShowInToolbarList As Boolean = True
        ''' <summary>
        ''' FloatingLocation and FloatingSize are never read here. A toolbar set to Floating is
        ''' shown only by a dock area whose own DockedPosition is Floating, and then it is docked,
        ''' not shown in the separate floating window that Infragistics uses.
        ''' </summary>
        Public Property FloatingLocation As Point
        Public Property FloatingSize As Size
        Public Property Tag As Object
        Public ReadOnly Property ToolbarsManager As UltraToolbarsManager
            Get
                Return Manager
            End Get
        End Property
    End Class

    Public Class ToolbarsCollection
        Inherits KeyedItems(Of UltraToolbar)
        Private ReadOnly _m As UltraToolbarsManager
        Friend Sub New(m As UltraToolbarsManager)
            _m = m
        End Sub
        Protected Overrides Sub OnAdded(item As UltraToolbar)
            item.Manager = _m
            For Each t In item.Tools
                t.Manager = _m
            Next
        End Sub
        Public Overloads Function Add(key As String) As UltraToolbar
            Dim t As New UltraToolbar(key)
            MyBase.Add(t)
            Return t
        End Function
    End Class
#End Region

#Region "Event args"
    Public Class ToolClickEventArgs : Inherits ToolEventArgs
        Public Sub New(tool As ToolBase, listToolItem As Object)
            MyBase.New(tool)
            Me.ListToolItem = listToolItem
        End Sub
        Public ReadOnly Property ListToolItem As Object
    End Class
    Public Class ToolEventArgs : Inherits EventArgs
        Public Sub New(tool As ToolBase)
            Me.Tool = tool
        End Sub
        Public ReadOnly Property Tool As ToolBase
    End Class
    Public Class ToolDropdownEventArgs : Inherits EventArgs
        Public Sub New(tool As ToolBase)
            Me.Tool = tool
        End Sub
        Public ReadOnly Property Tool As ToolBase
        Public ReadOnly Property Tools As ToolsCollection
            Get
                Dim p = TryCast(Tool, PopupMenuTool)
                Return If(p Is Nothing, Nothing, CType(p.Root, PopupMenuTool).Tools)
            End Get
        End Property
    End Class
    Public Class BeforeToolDropdownEventArgs : Inherits CancelEventArgs
        Public Sub New(tool As ToolBase)
            Me.Tool = tool
        End Sub
        Public ReadOnly Property Tool As ToolBase
    End Class
    Public Class CancelableToolEventArgs : Inherits CancelEventArgs
        Public Sub New(tool As ToolBase)
            Me.Tool = tool
        End Sub
        Public ReadOnly Property Tool As ToolBase
    End Class
    Public Class ToolbarModifiedEventArgs : Inherits EventArgs
        Public Sub New(toolbar As UltraToolbar)
            Me.Toolbar = toolbar
        End Sub
        Public ReadOnly Property Toolbar As UltraToolbar
    End Class
#End Region

    ''' <summary>
    ''' Keeps the tools and toolbars of a form. Dock areas that name it show its toolbars; a click on
    ''' a shown tool raises ToolClick.
    ''' </summary>
    Public Class UltraToolbarsManager
        Inherits Component
        Implements ISupportInitialize
        Public Property Enabled As Boolean = True
        Public Property FormDisplayStyle As FormDisplayStyle
        Public Property ShowToolTips As Boolean = True
        Public ReadOnly Property Ribbon As New Ribbon

        Public Event ToolClick As EventHandler(Of ToolClickEventArgs)
        Public Event BeforeToolActivate As EventHandler(Of CancelableToolEventArgs)
        Public Event ToolValueChanged As EventHandler(Of ToolEventArgs)
        Public Event BeforeToolDropdown As EventHandler(Of BeforeToolDropdownEventArgs)
        Public Event AfterToolDropdown As EventHandler(Of ToolDropdownEventArgs)
        Public Event AfterToolCloseup As EventHandler(Of ToolDropdownEventArgs)
        Public Event ToolbarModified As EventHandler(Of ToolbarModifiedEventArgs)
        Public Event PropertyChanged As PropertyChangedEventHandler
        ''' <summary>
        ''' ToolKeyPress, MouseEnterElement and MouseLeaveElement are declared but nothing here
        ''' raises them, while the Infragistics manager raises them on keys and mouse moves over its
        ''' elements.
        ''' </summary>
        Public Event ToolKeyPress As EventHandler(Of ToolKeyPressEventArgs)
        Public Event MouseEnterElement As EventHandler(Of UIElementEventArgs)
        Public Event MouseLeaveElement As EventHandler(Of UIElementEventArgs)

        Friend ReadOnly DockAreas As New List(Of UltraToolbarsDockArea)
        Private _visible As Boolean = True
        ''' <summary>Shows or hides the dock areas that hold the manager's toolbars.</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                For Each a In DockAreas
                    a.Visible = value
                Next
            End Set
        End Property
        Private _suspended As Boolean

        Public Sub New()
            Tools = New ToolsCollection(Me) With {.Manager = Me}
            Toolbars = New ToolbarsCollection(Me)
            AddHandler Toolbars.CollectionChanged, Sub() Rebuild()
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            container?.Add(Me)
        End Sub

        Public ReadOnly Property Tools As ToolsCollection
        Public ReadOnly Property Toolbars As ToolbarsCollection
        Public ReadOnly Property OptionSets As New OptionSetsCollection
        Public ReadOnly Property ToolbarSettings As New ToolbarSettings
        Public ReadOnly Property MenuSettings As New ToolbarSettings
        ''' <summary>
        ''' Appearance, DockAreaAppearance, Style and the other look settings are stored but never
        ''' read when the strips are built. They change nothing on screen, unlike in Infragistics,
        ''' where they decide how toolbars and menus are drawn.
        ''' </summary>
        Public Property Appearance As New Appearance
        Public Property DockAreaAppearance As New Appearance
        Public Property DockAreaVerticalAppearance As New Appearance
        Public Property Style As ToolbarStyle
        Public Property ShowMenuShadows As DefaultableBoolean
        Public Property ShowFullMenusDelay As Integer
        Public Property ShowQuickCustomizeButton As Boolean = True
        Public Property Office2007UICompatibility As Boolean = True
        Public Property DesignerFlags As Integer
        Public Property TextRenderingMode As TextRenderingMode
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property ImageListSmall As ImageList
        Public Property ImageListLarge As ImageList
        Public Property ImageSizeSmall As Size = New Size(16, 16)
        Public Property ImageSizeLarge As Size = New Size(32, 32)
        Public Property DrawFilter As IUIElementDrawFilter
        ''' <summary>
        ''' Kept but never read: no toolbars of an MDI child are merged into the parent's here, as
        ''' the Infragistics manager does when this is set.
        ''' </summary>
        Public Property MdiMergeable As Boolean
        Public Property AlwaysShowMenusExpanded As DefaultableBoolean
        Public Property MenuAnimationStyle As Integer
        ''' <summary>
        ''' Stored only: no customize dialog, Alt+drag of tools or image editing is offered here,
        ''' whatever flags are set, while Infragistics enables those features by them.
        ''' </summary>
        Public Property RuntimeCustomizationOptions As RuntimeCustomizationOptions
        Public Property LockToolbars As Boolean
        Public Property StyleSetName As String = ""
        Public Property ShowShortcutsInToolTips As Boolean
        Public Property ToolTipDisplayStyle As Integer

        Private _container As Control
        Public Property DockWithinContainer As Control
            Get
                Return _container
            End Get
            Set(value As Control)
                If _container IsNot Nothing Then
                    RemoveHandler _container.ParentChanged, AddressOf HookForm
                    RemoveHandler _container.HandleCreated, AddressOf HookForm
                End If
                _container = value
                If value IsNot Nothing Then
                    AddHandler value.ParentChanged, AddressOf HookForm
                    AddHandler value.HandleCreated, AddressOf HookForm
                    HookForm(value, EventArgs.Empty)
                End If
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(New PropChangeInfo(Me, PropertyIds.DockWithinContainer, Nothing)))
            End Set
        End Property

        Private _form As Form
        ''' <summary>Listens to the keys of the container's form, for the tools' shortcuts.</summary>
        Private Sub HookForm(sender As Object, e As EventArgs)
            Dim f = If(TryCast(_container, Form), _container?.FindForm)
            If f Is _form Then Return
            If _form IsNot Nothing Then RemoveHandler _form.KeyDown, AddressOf FormKeyDown
            _form = f
            If f IsNot Nothing Then
                f.KeyPreview = True
                AddHandler f.KeyDown, AddressOf FormKeyDown
            End If
        End Sub
        ''' <summary>A key matching a visible, enabled tool's shortcut clicks the tool.</summary>
        Private Sub FormKeyDown(sender As Object, e As KeyEventArgs)
            If e.Handled OrElse e.KeyData = Keys.None Then Return
            For Each t In Tools
                Dim sp = t.SharedPropsInternal
                If sp.Shortcut <> Shortcut.None AndAlso CType(sp.Shortcut, Keys) = e.KeyData AndAlso sp.Enabled AndAlso sp.Visible AndAlso
                   (TypeOf t Is ButtonTool OrElse TypeOf t Is StateButtonTool) Then
                    e.Handled = True
                    OnToolClick(t)
                    Return
                End If
            Next
        End Sub
        Public Property DockWithinContainerBaseType As Type

        Friend Sub Adopt(t As ToolBase)
            t.Manager = Me
            Dim s = TryCast(t, StateButtonTool)
            If s IsNot Nothing AndAlso s.OptionSet Is Nothing AndAlso Not String.IsNullOrEmpty(s.PendingSetKey) AndAlso OptionSets.Exists(s.PendingSetKey) Then s.OptionSet = OptionSets(s.PendingSetKey)
            Dim p = TryCast(t, PopupMenuTool)
            If p IsNot Nothing Then
                For Each c In p.Tools
                    c.Manager = Me
                Next
            End If
        End Sub

        ''' <summary>Updates every shown instance of the tool key.</summary>
        Friend Sub RefreshTool(key As String)
            For Each t In AllInstances()
                If String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase) Then t.UpdateItem()
            Next
        End Sub
        Private Function AllInstances() As List(Of ToolBase)
            Dim l As New List(Of ToolBase)
            For Each tb In Toolbars
                For Each t In tb.Tools
                    l.Add(t)
                Next
            Next
            For Each t In Tools
                l.Add(t)
                Dim p = TryCast(t, PopupMenuTool)
                If p IsNot Nothing Then l.AddRange(p.Tools)
            Next
            Return l
        End Function

        ''' <summary>Rebuilds the toolbars shown in every dock area.</summary>
        Friend Sub Rebuild()
            If _suspended Then Return
            For Each d In DockAreas.ToList
                d.Rebuild()
            Next
        End Sub

        ''' <summary>A shown item for a tool instance, with the menus of popup tools.</summary>
        Friend Function MakeItem(t As ToolBase, inMenu As Boolean) As ToolStripItem
            t.Manager = Me
            Dim item = t.MakeItem(inMenu)
            t.Shown = item
            t.UpdateItem()
            Dim popup = TryCast(t.Root, PopupMenuTool)
            Dim dd = TryCast(item, ToolStripDropDownItem)
            If popup IsNot Nothing AndAlso dd IsNot Nothing Then
                FillMenu(dd.DropDownItems, popup.Tools)
                AddHandler dd.DropDownOpening, Sub() RaiseEvent AfterToolDropdown(Me, New ToolDropdownEventArgs(t))
                AddHandler dd.DropDownClosed, Sub() RaiseEvent AfterToolCloseup(Me, New ToolDropdownEventArgs(t))
            ElseIf TypeOf t Is ButtonTool OrElse TypeOf t Is StateButtonTool Then
                AddHandler item.Click, Sub() OnToolClick(t)
            End If
            Return item
        End Function
        Friend Sub FillMenu(items As ToolStripItemCollection, tools As ToolsCollection)
            items.Clear()
            For Each c In tools
                If c.InstanceProps.IsFirstInGroup AndAlso items.Count > 0 Then items.Add(New ToolStripSeparator)
                items.Add(MakeItem(c, True))
            Next
        End Sub

        ''' <summary>Raised before a tool is clicked or its menu opens; a cancel stops it.</summary>
        Friend Function OnBeforeToolActivate(t As ToolBase) As Boolean
            Dim a As New CancelableToolEventArgs(t)
            RaiseEvent BeforeToolActivate(Me, a)
            Return Not a.Cancel
        End Function
        Friend Sub OnToolClick(t As ToolBase)
            If Not OnBeforeToolActivate(t) Then Return
            Dim s = TryCast(t, StateButtonTool)
            If s IsNot Nothing Then s.Checked = Not s.Checked
            RaiseEvent ToolClick(Me, New ToolClickEventArgs(t, Nothing))
        End Sub
        Friend Sub OnToolValueChanged(t As ToolBase)
            RaiseEvent ToolValueChanged(Me, New ToolEventArgs(t))
        End Sub

        ''' <summary>Shows the popup menu tool of the key at a screen point.</summary>
        Public Sub ShowPopup(key As String, location As Point)
            ShowPopup(key, Nothing, location)
        End Sub
        Public Sub ShowPopup(key As String, owner As Control)
            ShowPopup(key, owner, Cursor.Position)
        End Sub
        Public Sub ShowPopup(key As String)
            ShowPopup(key, Nothing, Cursor.Position)
        End Sub
        Public Sub ShowPopup(key As String, owner As Control, location As Point)
            Dim p = TryCast(Tools(key), PopupMenuTool)
            If p Is Nothing Then Return
            If Not OnBeforeToolActivate(p) Then Return
            Dim b As New BeforeToolDropdownEventArgs(p)
            RaiseEvent BeforeToolDropdown(Me, b)
            If b.Cancel Then Return
            Dim menu As New ContextMenuStrip
            FillMenu(menu.Items, p.Tools)
            AddHandler menu.Closed, Sub()
                                        RaiseEvent AfterToolCloseup(Me, New ToolDropdownEventArgs(p))
                                    End Sub
            RaiseEvent AfterToolDropdown(Me, New ToolDropdownEventArgs(p))
            menu.Show(location)
        End Sub

        ''' <summary>Gives the control a context menu showing the popup menu tool of the key.</summary>
        Public Sub SetContextMenuUltra(c As Control, key As String)
            If c Is Nothing Then Return
            If String.IsNullOrEmpty(key) Then c.ContextMenuStrip = Nothing : Return
            Dim menu As New ContextMenuStrip
            AddHandler menu.Opening, Sub(s, e)
                                         Dim p = TryCast(If(Tools.Exists(key), Tools(key), Nothing), PopupMenuTool)
                                         If p Is Nothing OrElse Not OnBeforeToolActivate(p) Then e.Cancel = True : Return
                                         FillMenu(menu.Items, p.Tools)
                                         RaiseEvent AfterToolDropdown(Me, New ToolDropdownEventArgs(p))
                                     End Sub
            c.ContextMenuStrip = menu
        End Sub
        ''' <summary>
        ''' Always gives Nothing in this stub, even after SetContextMenuUltra gave the control a
        ''' menu. The Infragistics manager returns the key of the popup menu tool that was set.
        ''' </summary>
        Public Function GetContextMenuUltra(c As Control) As String
            Return Nothing
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _suspended = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _suspended = False
            Rebuild()
        End Sub
        Public Sub OnToolbarModified(tb As UltraToolbar)
            ' Nothing in this file raises ToolbarModified except this public method. Infragistics
            ' raises it itself when the user changes a toolbar.
            RaiseEvent ToolbarModified(Me, New ToolbarModifiedEventArgs(tb))
        End Sub
        Public Function GetUIElement(toolbar As UltraToolbar) As UIElement
            ' Always Nothing here, where toolbars are ToolStrips with no UI elements. The
            ' Infragistics manager returns the toolbar's element.
            Return Nothing
        End Function
        ''' <summary>The back/forward toolbar; its tools are kept, no strip shows it here.</summary>
        Public ReadOnly Property NavigationToolbar As New NavigationToolbar
        ''' <summary>Navrhova volba seznamu prijatych dokladu (009); panely zustavaji videt.</summary>
        Public Property HideToolbars As Boolean
    End Class

    ''' <summary>The edge of a container where the manager's toolbars of one docked position are shown.</summary>
    Public Class UltraToolbarsDockArea
        Inherits Panel
        Private _manager As UltraToolbarsManager
        Private _pos As DockedPosition = DockedPosition.Top
        Public Property DockedPosition As DockedPosition
            Get
                Return _pos
            End Get
            Set(value As DockedPosition)
                _pos = value
                Select Case value
                    Case DockedPosition.Top : Dock = DockStyle.Top
                    Case DockedPosition.Bottom : Dock = DockStyle.Bottom
                    Case DockedPosition.Left : Dock = DockStyle.Left
                    Case DockedPosition.Right : Dock = DockStyle.Right
                End Select
                Rebuild()
            End Set
        End Property
        Public Property ToolbarsManager As UltraToolbarsManager
            Get
                Return _manager
            End Get
            Set(value As UltraToolbarsManager)
                If _manager IsNot Nothing Then _manager.DockAreas.Remove(Me)
                _manager = value
                If value IsNot Nothing Then value.DockAreas.Add(Me)
                Rebuild()
            End Set
        End Property
        Public Property Appearance As New Appearance
        Public Property InitialResizeAreaExtent As Integer
        Public Property UseAppStyling As Boolean = True
        Friend Sub Rebuild()
            For Each c In Controls.OfType(Of ToolStrip).ToList
                Controls.Remove(c) : c.Dispose()
            Next
            If _manager Is Nothing Then Return
            Dim extent = 0
            Dim bars = _manager.Toolbars.Where(Function(t) t.DockedPosition = _pos AndAlso t.Visible).OrderBy(Function(t) t.DockedRow).ThenBy(Function(t) t.DockedColumn).ToList
            bars.Reverse()
            For Each tb In bars
                Dim strip As ToolStrip = If(tb.IsMainMenuBar, New MenuStrip, New ToolStrip)
                ' The grip is hidden and nothing handles dragging, so a user cannot move, float or
                ' redock a toolbar here, as the Infragistics dock areas allow.
                strip.GripStyle = ToolStripGripStyle.Hidden
                strip.Text = tb.Text
                strip.Tag = tb
                strip.Dock = If(_pos = DockedPosition.Left OrElse _pos = DockedPosition.Right, DockStyle.Left, DockStyle.Top)
                If _pos = DockedPosition.Left OrElse _pos = DockedPosition.Right Then strip.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
                For Each t In tb.Tools
                    If t.InstanceProps.IsFirstInGroup AndAlso strip.Items.Count > 0 Then strip.Items.Add(New ToolStripSeparator)
                    strip.Items.Add(_manager.MakeItem(t, tb.IsMainMenuBar))
                Next
                Controls.Add(strip)
                extent += If(strip.Dock = DockStyle.Top, strip.PreferredSize.Height, strip.PreferredSize.Width)
            Next
            If _pos = DockedPosition.Top OrElse _pos = DockedPosition.Bottom Then Height = extent Else Width = extent
        End Sub
    End Class

End Namespace
