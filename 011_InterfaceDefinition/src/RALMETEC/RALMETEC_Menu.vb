' Plain data holders: a shortcut record with ID, Name and Image strings, a message paired with a
' PageMessageType, and a tree wrapper around a list of CatalogNode items. Each type only stores
' what its constructor or setters receive and does no validation.
Imports Microsoft.VisualBasic
Imports System.Collections.Generic

Namespace RALMETEC

  ''' <summary>
  ''' Each constructor argument goes through its property setter unchanged, so any of the three
  ''' strings may be Nothing or empty.
  ''' </summary>
  Public Class TecDocUserGroupShortcut
    Public Property ID() As String
      Get
        Return _ID
      End Get
      Set(ByVal value As String)
        _ID = value
      End Set
    End Property
    Private _ID As String
    Public Property Name() As String
      Get
        Return _Name
      End Get
      Set(ByVal value As String)
        _Name = value
      End Set
    End Property
    Private _Name As String
    Public Property Image() As String
      Get
        Return _Image
      End Get
      Set(ByVal value As String)
        _Image = value
      End Set
    End Property
    Private _Image As String
    Sub New(ByVal id As String, ByVal name As String, ByVal image As String)
      Me.ID = id
      Me.Name = name
      Me.Image = image
    End Sub
  End Class
  Public Class PageMessage
    Public Property Text() As String
      Get
        Return _Text
      End Get
      Set(ByVal value As String)
        _Text = value
      End Set
    End Property
    Private _Text As String
    Public Property Type() As PageMessageType
      Get
        Return _Type
      End Get
      Set(ByVal value As PageMessageType)
        _Type = value
      End Set
    End Property
    Private _Type As PageMessageType
    Sub New(ByVal text As String, ByVal type As PageMessageType)
      Me.Text = text
      Me.Type = type
    End Sub
  End Class

  Public Class CatalogTree
    Public Property Nodes() As List(Of CatalogNode)
      Get
        Return _Nodes
      End Get
      Set(ByVal value As List(Of CatalogNode))
        _Nodes = value
      End Set
    End Property
    ''' <summary>
    ''' Starts as an empty list, so a tree made with the parameterless constructor can be added to
    ''' at once without a null check.
    ''' </summary>
    Private _Nodes As New List(Of CatalogNode)
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Keeps the caller's list itself, so later changes to that list show up in Nodes; passing
    ''' Nothing leaves Nodes as Nothing.
    ''' </summary>
    Public Sub New(ByVal nodes As List(Of CatalogNode))
      Me.Nodes = nodes
    End Sub
  End Class

End Namespace
