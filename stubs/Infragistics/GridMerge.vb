' Stand-in for Infragistics.Win.UltraWinGrid's merged cells: the evaluator that decides whether
' two adjacent cells of a column merge. The grid draws no merged cells; the evaluator is kept.
Namespace Infragistics.Win.UltraWinGrid
    Public Interface IMergedCellEvaluator
        Function ShouldCellsBeMerged(row1 As UltraGridRow, row2 As UltraGridRow, column As UltraGridColumn) As Boolean
    End Interface
    Public Enum MergedCellStyle
        [Default] = 0 : Never : Always : OnlyWhenSorted
    End Enum
    Public Enum TipStyle
        [Default] = 0 : Show : Hide
    End Enum
    Partial Public Class UltraGridColumn
        ''' <summary>Kept; the grid draws no merged cells.</summary>
        Public Property MergedCellStyle As MergedCellStyle
        Public Property MergedCellEvaluator As IMergedCellEvaluator
        ''' <summary>Kept; the grid shows the cell's text as its tooltip anyway.</summary>
        Public Property TipStyleCell As TipStyle
        Public Sub New(key As String, index As Integer)
            Me.New(key)
        End Sub
    End Class
End Namespace
