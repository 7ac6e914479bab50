' Stand-in for the Infragistics tree's sorting event (Infragistics.Win.UltraWinTree).
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinTree
    Public Class AfterSortChangeEventArgs : Inherits EventArgs
        Public Sub New(column As Object)
            Me.Column = column
        End Sub
        ''' <summary>The column (or the tree itself) whose sorting changed.</summary>
        Public ReadOnly Property Column As Object
    End Class

    Partial Public Class UltraTree
        ''' <summary>Raised after the nodes were sorted anew (TreeView.Sort).</summary>
        Public Event AfterSortChange As EventHandler(Of AfterSortChangeEventArgs)
        Public Overloads Sub Sort()
            MyBase.Sort()
            RaiseEvent AfterSortChange(Me, New AfterSortChangeEventArgs(Me))
        End Sub
    End Class
End Namespace
