' Stand-in for Infragistics tree members (Infragistics.Win.UltraWinTree) and the image scaling
' setting (Infragistics.Win.ScaleImage) that 058's folder tree and preview set: a node's level and
' moving a node, the tree's image size.
Namespace Infragistics.Win
    Public Enum ScaleImage
        OnlyWhenNeeded = 0 : Always : Never
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinTree
    Public Enum NodePosition
        First = 0 : Previous : [Next] : Last
    End Enum

    Partial Public Class UltraTreeNode
        ''' <summary>True for a node at the tree's top level.</summary>
        Public ReadOnly Property IsRootLevelNode As Boolean
            Get
                Return MyBase.Parent Is Nothing
            End Get
        End Property

        ''' <summary>Moves this node before or after Node, or first or last among Node's children.</summary>
        Public Sub Reposition(ByVal Node As UltraTreeNode, ByVal Position As NodePosition)
            Remove()
            Select Case Position
                Case NodePosition.First : DirectCast(Node, TreeNode).Nodes.Insert(0, Me)
                Case NodePosition.Last : DirectCast(Node, TreeNode).Nodes.Add(Me)
                Case Else
                    Dim Siblings As TreeNodeCollection = If(Node.Parent Is Nothing, Node.TreeView.Nodes, DirectCast(Node.Parent, TreeNode).Nodes)
                    Siblings.Insert(Node.Index + If(Position = NodePosition.Next, 1, 0), Me)
            End Select
        End Sub
    End Class

    Partial Public Class UltraTree
        Public Property LeftImagesSize As Size
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinListView
    Partial Public Class ViewSettingsDetails
        Public Property ImageList As ImageList
        Public Property Spacing As Size
        Public Property SubItemsVisibleByDefault As Boolean
    End Class
End Namespace
