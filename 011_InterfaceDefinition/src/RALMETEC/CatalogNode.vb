' Models one node of a catalogue tree: its identity, display state, a dash-separated path that
' fixes its depth, and child nodes. The child counts are stored as given, not computed from
' ChildNodes.
Namespace RALMETEC


    Public Class CatalogNode
        Public Property ID As String
        Public Property Name As String
        Public Property Expanded As Boolean
        Public Property Selected As Boolean
        Public Property Path As String
        Public Property ChildNodes As New List(Of CatalogNode)
        Public Property ChildNodesCount As Integer
        Public Property ChildItemsCount As Integer
        Public Property IsLink As Boolean
        Public ReadOnly Property Level As Integer
            Get
                ' Depth is the number of dashes in Path. For example, "01-03-07" splits into three
                ' parts, giving Level 2, and a path with no dash gives 0. A Nothing Path, which
                ' the parameterless constructor leaves, throws here.
                Return Me.Path.Split("-"c).Length - 1
            End Get
        End Property

        Public Sub New()

        End Sub

        Public Sub New(ByVal id As String, ByVal name As String, ByVal path As String, ByVal childNodesCount As Integer, ByVal childItemsCount As Integer)

            Me.ID = id
            Me.Name = name
            Me.Expanded = False
            Me.Selected = False
            Me.Path = path
            Me.ChildNodesCount = childNodesCount
            Me.ChildItemsCount = childItemsCount
        End Sub
    End Class
End Namespace
