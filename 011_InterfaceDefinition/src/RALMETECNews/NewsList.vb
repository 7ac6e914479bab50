' Keeps news items in a VB Collection keyed by their ID and builds filtered copies for display.
' Add ignores an item whose ID key is already present, so the first item added with a given ID
' wins. FilteredList walks the items in insertion order. It copies into a new NewsList those whose
' Type matches either filter and whose InfoType and UserType fit the view option and logged-in
' state.
Imports System.Xml.Serialization
Imports InterfaceDefinition.RALMETEC
Imports InterfaceDefinition.RALMETEC.CatalogItem

Namespace RALMETECNews

    <Serializable()> _
    Public Class NewsList
        ''' <summary>
        ''' Microsoft.VisualBasic.Collection is 1-based, so Item and the loop in FilteredList run
        ''' from 1 to Count.
        ''' </summary>
        Dim iList As New Collection
        ReadOnly Property Count() As Integer
            Get
                Return iList.Count
            End Get
        End Property
        Sub Add(ByVal Item As NewsItem)
            If Not iList.Contains(Item.ID) Then
                iList.Add(Item, Item.ID)
            End If
        End Sub
        ''' <summary>
        ''' Index is the 1-based position, not the ID; 0 or a value above Count makes the Collection
        ''' raise an error.
        ''' </summary>
        Default ReadOnly Property Item(ByVal Index As Integer) As NewsItem
            Get
                Return iList.Item(Index)
            End Get
        End Property
        ''' <summary>
        ''' Has no As clause, so it is typed Object, though the value returned is always a new
        ''' NewsList.
        ''' </summary>
        ReadOnly Property FilteredList(ByVal Filter As NewsItemType, ByVal OrFilter As NewsItemType, ByVal ViewOpts As NewsItemViewOptions, ByVal logged As Boolean)
            Get
                Dim II As Integer 'List index
                Dim newList As New NewsList
                Dim larticle As NewsItem
                For II = 1 To iList.Count
                    larticle = Me.Item(II)
                    ' Either filter may match; passing the same type twice filters on that one
                    ' type.
                    If larticle.Type = Filter Or larticle.Type = OrFilter Then 'Is needed type?
                        Select Case ViewOpts
                            Case NewsItemViewOptions.JustInside 'for inside view
                                If larticle.InfoType = NewsItemViewOptions.Everywhere Or larticle.InfoType = NewsItemViewOptions.JustInside Then 'Is the info on this page type?
                                    ' And binds tighter than Or, so this reads as Everybody, or
                                    ' NotRegisteredOnly when not logged, or RegisteredOnly when
                                    ' logged; for example, a RegisteredOnly item passes only when
                                    ' logged is True.
                                    If larticle.UserType = NewsItemUserType.Everybody Or larticle.UserType = NewsItemUserType.NotRegisteredOnly And Not logged Or larticle.UserType = NewsItemUserType.RegisteredOnly And logged Then
                                        newList.Add(larticle)
                                    End If
                                End If
                            Case NewsItemViewOptions.JustOnLogin 'for login view
                                If larticle.InfoType = NewsItemViewOptions.Everywhere Or larticle.InfoType = NewsItemViewOptions.JustOnLogin Then 'Is the info on this page type?
                                    If larticle.UserType = NewsItemUserType.Everybody Or larticle.UserType = NewsItemUserType.NotRegisteredOnly And Not logged Or larticle.UserType = NewsItemUserType.RegisteredOnly And logged Then
                                        newList.Add(larticle)
                                    End If
                                End If

                            ' Any other view option skips the InfoType check and filters on
                            ' UserType only.
                            Case Else ' for Everywhere views
                                If larticle.UserType = NewsItemUserType.Everybody Or larticle.UserType = NewsItemUserType.NotRegisteredOnly And Not logged Or larticle.UserType = NewsItemUserType.RegisteredOnly And logged Then
                                    newList.Add(larticle)
                                End If

                        End Select
                    End If
                Next II
                FilteredList = newList
            End Get
        End Property
    End Class
End Namespace
