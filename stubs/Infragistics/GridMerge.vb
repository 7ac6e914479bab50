' Stand-in for Infragistics.Win.UltraWinGrid's merged cells: the evaluator that decides whether
' two adjacent cells of a column merge. The grid draws no merged cells; the evaluator is kept.
Namespace Infragistics.Win.UltraWinGrid
    Public Interface IMergedCellEvaluator
        Function ShouldCellsBeMerged(row1 As UltraGridRow, row2 As UltraGridRow, column As UltraGridColumn) As Boolean
    End Interface
End Namespace
