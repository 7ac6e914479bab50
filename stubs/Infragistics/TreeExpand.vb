' Stand-in for the Infragistics tree's ExpandAll by kind (Infragistics.Win.UltraWinTree).
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinTree
    Public Enum ExpandAllType
        Always = 0
        OnlyNodesWithChildren = 1
    End Enum

    Partial Public Class UltraTree
        ''' <summary>Expands every node (nodes without children have nothing to show either way).</summary>
        Public Overloads Sub ExpandAll(type As ExpandAllType)
            MyBase.ExpandAll()
        End Sub
    End Class
End Namespace
