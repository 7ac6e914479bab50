''' <summary>
''' Builds a vertically stacked list of catalog items inside a container, with the option of placing
''' them under collapsible groups. Items and groups become child controls docked to the top, so each
''' new one lands below the earlier ones. Groups are found by scanning child controls whose Name is
''' "nextiscustomlistviewgroup" and comparing their Key, and grouped items go into that group rather
''' than onto this control. Two flags hold the expanded state for groups and for items: each new
''' child receives it, and setting a flag pushes the state to existing children.
''' </summary>
Public Class nextiscustomlistview
    ''' <summary>
    ''' Expanded state handed to each newly created group; starts expanded.
    ''' </summary>
    Private iGroupsExpanded As Boolean = True
    ''' <summary>
    ''' Expanded state handed to each newly created item; starts expanded.
    ''' </summary>
    Private iItemsExpanded As Boolean = True

#Region "Properties"
    ''' <summary>
    ''' Kept in the base Padding with the same value on all four sides, e.g. 5 gives
    ''' Padding(5,5,5,5) and reads back 5. If the sides differ, Padding.All returns -1.
    ''' </summary>
    Public Property Spacing() As Integer
        Get
            Return MyBase.Padding.All
        End Get
        Set(ByVal value As Integer)
            MyBase.Padding = New Padding(value)
        End Set
    End Property
    Public Overloads Property Padding() As Padding
        Get

        End Get
        Set(ByVal value As Padding)

        End Set
    End Property
    Public Sub Clear()
        ' Walks from the last index down, so disposing a child that leaves the collection does not
        ' shift the indices still to be visited.
        For i As Integer = Me.Controls.Count - 1 To 0 Step -1
            Me.Controls(i).Dispose()
        Next
        Me.Controls.Clear()
    End Sub
    Public Sub Add(ByVal Item As InterfaceDefinition.RALMETEC.WebCatalogItem)
        Dim item1 As New nextiscustomlistviewitem(Item, Spacing, iItemsExpanded)
        item1.Dock = DockStyle.Top
        Me.Controls.Add(item1)
        ' With top docking, the control brought to the front is laid out last, which places this
        ' item beneath those already added.
        item1.BringToFront()
    End Sub
    Public Sub Add(ByVal Item As InterfaceDefinition.RALMETEC.WebCatalogItem, ByVal GroupKey As String, ByVal GroupText As String)
        ' A group is created only for the first item with this key; later items with the same key
        ' reuse it.
        If Not Me.GroupExists(GroupKey) Then
            Dim item1 As New nextiscustomlistviewgroup(GroupKey, GroupText, Me.Padding.Top, iGroupsExpanded)
            item1.Dock = DockStyle.Top
            item1.Spacing = Me.Spacing
            Me.Controls.Add(item1)
            item1.BringToFront()
        End If
        Dim item2 As New nextiscustomlistviewitem(Item, Spacing, iItemsExpanded)
        item2.Dock = DockStyle.Top
        ' Found through the default Group property, which returns either the group just created or
        ' the one that already existed.
        Me.Group(GroupKey).Add(item2)
    End Sub
    ''' <summary>
    ''' Default property, so list("key") gives the group; returns Nothing when no child group has
    ''' that key.
    ''' </summary>
    Public Default ReadOnly Property Group(ByVal Key As String) As nextiscustomlistviewgroup
        Get
            For Each item As Control In Me.Controls
                If item.Name = "nextiscustomlistviewgroup" AndAlso DirectCast(item, nextiscustomlistviewgroup).Key = Key Then Return DirectCast(item, nextiscustomlistviewgroup)
            Next

            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' Counts only child groups, not ungrouped items.
    ''' </summary>
    Public ReadOnly Property GroupCount() As Integer
        Get
            Dim count As Integer = 0
            For Each item As Control In Me.Controls
                If item.Name = "nextiscustomlistviewgroup" Then count += 1
            Next

            Return count
        End Get
    End Property
    Public ReadOnly Property GroupExists(ByVal Key As String) As Boolean
        Get
            For Each item As Control In Me.Controls
                If item.Name = "nextiscustomlistviewgroup" AndAlso DirectCast(item, nextiscustomlistviewgroup).Key = Key Then Return True
            Next

            Return False
        End Get
    End Property
    Public Property GroupsExpanded() As Boolean
        Get
            Return iGroupsExpanded
        End Get
        Set(ByVal value As Boolean)
            ' Stored before being applied, so groups added later start in the same state.
            iGroupsExpanded = value
            If value Then
                Me.ExpandGroups()
            Else
                Me.CollapseGroups()
            End If
        End Set
    End Property
    Public Property ItemsExpanded() As Boolean
        Get
            Return iItemsExpanded
        End Get
        Set(ByVal value As Boolean)
            iItemsExpanded = value
            If value Then
                Me.ExpandItems()
            Else
                Me.CollapseItems()
            End If
        End Set
    End Property

    Private Sub CollapseGroups()
        For Each item As Control In Me.Controls
            If item.Name = "nextiscustomlistviewgroup" Then
                DirectCast(item, nextiscustomlistviewgroup).Expanded = False
            End If
        Next
    End Sub
    Private Sub ExpandGroups()
        For Each item As Control In Me.Controls
            If item.Name = "nextiscustomlistviewgroup" Then
                DirectCast(item, nextiscustomlistviewgroup).Expanded = True
            End If
        Next
    End Sub
    Private Sub CollapseItems()
        ' When at least one group exists, only items inside the groups' item panels are visited;
        ' otherwise items placed directly on this control are.
        If Me.GroupCount > 0 Then
            For Each _group As Control In Me.Controls
                If _group.Name = "nextiscustomlistviewgroup" Then
                    For Each item As Control In DirectCast(_group, nextiscustomlistviewgroup).pnGroupItems.Controls
                        If item.Name = "nextiscustomlistviewitem" Then
                            DirectCast(item, nextiscustomlistviewitem).Collapse()
                        End If
                    Next
                End If
            Next
        Else
            For Each item As Control In Me.Controls
                If item.Name = "nextiscustomlistviewitem" Then
                    DirectCast(item, nextiscustomlistviewitem).Collapse()
                End If
            Next
        End If
    End Sub
    Private Sub ExpandItems()
        ' Uses the same group-or-direct choice as CollapseItems, calling Expand instead.
        If Me.GroupCount > 0 Then
            For Each _group As Control In Me.Controls
                If _group.Name = "nextiscustomlistviewgroup" Then
                    For Each item As Control In DirectCast(_group, nextiscustomlistviewgroup).pnGroupItems.Controls
                        If item.Name = "nextiscustomlistviewitem" Then
                            DirectCast(item, nextiscustomlistviewitem).Expand()
                        End If
                    Next
                End If
            Next
        Else
            For Each item As Control In Me.Controls
                If item.Name = "nextiscustomlistviewitem" Then
                    DirectCast(item, nextiscustomlistviewitem).Expand()
                End If
            Next
        End If
    End Sub
#End Region
End Class
