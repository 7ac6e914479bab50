' Stand-in for Infragistics list view groups, column editors and tree overrides, as 049's screens
' set them: a group is shown as a Windows Forms ListViewGroup of the list.
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinListView

    Public Class UltraListViewGroup
        Friend ReadOnly Shown As ListViewGroup
        Public ReadOnly Property Appearance As New Appearance
        Friend Sub New(key As String, text As String)
            Shown = New ListViewGroup(key, text) With {.Name = key}
        End Sub
        Public Property Key As String
            Get
                Return Shown.Name
            End Get
            Set(value As String)
                Shown.Name = value
            End Set
        End Property
        ' A group that the designer makes and the list's Groups.AddRange adds.
        Public Sub New()
            Shown = New ListViewGroup()
        End Sub
        Public Property Text As String
            Get
                Return Shown.Header
            End Get
            Set(value As String)
                Shown.Header = value
            End Set
        End Property
        ' The list's items in this group.
        Public ReadOnly Property Items As List(Of UltraListViewItem)
            Get
                Return Shown.Items.OfType(Of UltraListViewItem).ToList
            End Get
        End Property
        ' What the caller keeps with the group (053 ctlOrderRequests: the supplier's ID).
        Public Property Tag As Object
    End Class

    ''' <summary>The list's groups by key; each is also a group of the underlying ListView.</summary>
    Public Class GroupsCollection
        Inherits List(Of UltraListViewGroup)
        Private ReadOnly Owner As ListView
        Friend Sub New(owner As ListView)
            Me.Owner = owner
        End Sub
        Public Overloads Function Add(key As String, text As String) As UltraListViewGroup
            Dim g As New UltraListViewGroup(key, text)
            MyBase.Add(g)
            Owner.Groups.Add(g.Shown)
            Owner.ShowGroups = True
            Return g
        End Function
        Default Public Overloads ReadOnly Property Item(key As String) As UltraListViewGroup
            Get
                Return Find(Function(g) g.Key = key)
            End Get
        End Property
        Public Overloads Sub Clear()
            MyBase.Clear()
            Owner.Groups.Clear()
        End Sub
        Public Overloads Function Exists(key As String) As Boolean
            Return Item(key) IsNot Nothing
        End Function
        ' A key built from a data reader's value (053 ctlOrderRequests).
        Public Overloads Function Exists(key As Object) As Boolean
            Return Exists(CStr(key))
        End Function
        Public Overloads Sub AddRange(groups As UltraListViewGroup())
            For Each g In groups
                MyBase.Add(g)
                Owner.Groups.Add(g.Shown)
            Next
            Owner.ShowGroups = True
        End Sub
    End Class

    Partial Public Class UltraListView
        Private _groups As GroupsCollection
        Public Shadows ReadOnly Property Groups As GroupsCollection
            Get
                If _groups Is Nothing Then _groups = New GroupsCollection(Me)
                Return _groups
            End Get
        End Property
    End Class

    Partial Public Class UltraListViewItem
        Private _group As UltraListViewGroup
        ''' <summary>
        ''' The appearance argument is ignored in this stub; in Infragistics it sets the new item's
        ''' appearance.
        ''' </summary>
        Public Sub New(value As Object, subItems As Object(), appearance As Object)
            Me.New(value, subItems)
        End Sub
        Public Shadows Property Group As UltraListViewGroup
            Get
                Return _group
            End Get
            Set(value As UltraListViewGroup)
                _group = value
                MyBase.Group = If(value Is Nothing, Nothing, value.Shown)
            End Set
        End Property
    End Class

    Partial Public Class UltraListViewColumnBase
        ''' <summary>The control that edits the column's cells; values are shown as text here.</summary>
        Public Property EditorControl As Control
        ''' <summary>
        ''' These three are only stored in this stub; in Infragistics, False keeps the column out of
        ''' the details view, the tiles view or the tooltip.
        ''' </summary>
        Public Property VisibleInDetailsView As DefaultableBoolean
        Public Property VisibleInTilesView As DefaultableBoolean
        Public Property VisibleInToolTip As DefaultableBoolean
    End Class

    Partial Public Class UltraListViewSubItem
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The appearance argument is ignored here; Infragistics gives it to the new sub-item as
        ''' its appearance.
        ''' </summary>
        Public Sub New(value As Object, appearance As Object)
            Me.Value = value
        End Sub
    End Class

    Partial Public Class ViewSettingsDetails
        Public Property ColumnHeaderAppearance As New Appearance
        Public Property ColumnHeaderBorderStyle As UIElementBorderStyle
        Public Property AllowColumnMoving As Boolean = True
        Public Property SubItemAppearance As New Appearance
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinTree
    ''' <summary>
    ''' Every setting of this override is only stored in this stub; Infragistics applies them to the
    ''' tree's nodes.
    ''' </summary>
    Public Class Override
        Inherits NodeOverride
        Public Property HotTrackingNodeAppearance As New Appearance
        Public Property BorderStyleNode As UIElementBorderStyle
        Public Property MaxLabelHeight As Integer
        Public Property NodeSpacingAfter As Integer
        Public Property NodeSpacingBefore As Integer
        Public Property ReserveImageSpace As DefaultableBoolean
        Public Property SelectionType As SelectType
        Public Property AllowAutoDragExpand As AllowAutoDragExpand
        Public Property AllowCopy As DefaultableBoolean
        Public Property AllowCut As DefaultableBoolean
        Public Property AllowDelete As DefaultableBoolean
        Public Property AllowPaste As DefaultableBoolean
        Public Property CellClickAction As CellClickAction
        Public Property LabelEdit As DefaultableBoolean
        Public Property Multiline As DefaultableBoolean
        Public Property ShowEditorButtons As ShowEditorButtons
    End Class
End Namespace
Namespace Infragistics.Win.UltraWinListView
    ''' <summary>The checked items of a list view; Exists asks for an item by its key.</summary>
    Public Class CheckedItemsCollection
        Inherits List(Of UltraListViewItem)
        Public Sub New(items As IEnumerable(Of UltraListViewItem))
            MyBase.New(items)
        End Sub
        Public Overloads Function Exists(key As String) As Boolean
            Return Me.Any(Function(i) i.Key = key)
        End Function
    End Class
End Namespace
