' Stand-in for Infragistics.Win.UltraWinGrid's row settings: fixed rows (rows kept at the top of
' the grid) (empty rows: GridEmptyRows.vb),
' written from what the project's files call. The settings are kept; rows stay in their data
' order and no empty rows are drawn.
Namespace Infragistics.Win.UltraWinGrid
    Public Enum FixedRowStyle
        [Default] = 0 : Top : Bottom
    End Enum
    Public Enum FixedRowSortOrder
        [Default] = 0 : Sorted : FixOrder
    End Enum
    Public Enum FixedRowIndicator
        [Default] = 0 : None : Button
    End Enum
End Namespace
