' Stand-in for the Infragistics tree's cut and paste of nodes (Infragistics.Win.UltraWinTree):
' CutSelectedNodes keeps the selected nodes, PasteNodes moves them under the target node.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinTree
    Public Class BeforeCutEventArgs : Inherits CancelEventArgs
        Public Sub New(nodes As List(Of UltraTreeNode))
            Me.Nodes = nodes
        End Sub
        Public ReadOnly Property Nodes As List(Of UltraTreeNode)
    End Class

    Public Class BeforePasteEventArgs : Inherits CancelEventArgs
        Public Sub New(nodes As List(Of UltraTreeNode), parentNode As UltraTreeNode)
            Me.Nodes = nodes
            Me.ParentNode = parentNode
        End Sub
        Public ReadOnly Property Nodes As List(Of UltraTreeNode)
        Public ReadOnly Property ParentNode As UltraTreeNode
    End Class

    Partial Public Class UltraTree
        Public Event BeforeCut As EventHandler(Of BeforeCutEventArgs)
        Public Event BeforePaste As EventHandler(Of BeforePasteEventArgs)
        Private CutNodes As List(Of UltraTreeNode)

        ''' <summary>Keeps the selected nodes for the next PasteNodes, unless BeforeCut cancels.</summary>
        Public Sub CutSelectedNodes()
            Dim e As New BeforeCutEventArgs(SelectedNodes)
            If e.Nodes.Count = 0 Then Return
            RaiseEvent BeforeCut(Me, e)
            If Not e.Cancel Then CutNodes = e.Nodes
        End Sub

        ''' <summary>Moves the cut nodes under Target, unless BeforePaste cancels.</summary>
        Public Sub PasteNodes(target As UltraTreeNode)
            If CutNodes Is Nothing OrElse target Is Nothing Then Return
            Dim e As New BeforePasteEventArgs(CutNodes, target)
            RaiseEvent BeforePaste(Me, e)
            If e.Cancel Then Return
            For Each n In CutNodes
                n.Remove()
                target.Nodes.Add(n)
            Next
            CutNodes = Nothing
        End Sub
    End Class
End Namespace
