' Stand-in for Infragistics.Win.UltraWinGrid's row settings: fixed rows (rows kept at the top of
' the grid) and empty rows (filling the area below the last row),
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
    Public Class EmptyRowSettings
        Public Property EmptyAreaAppearance As New Appearance
        Public Property ShowEmptyRows As Boolean
    End Class
End Namespace
