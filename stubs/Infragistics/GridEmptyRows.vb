' Stand-in for Infragistics.Win.UltraWinGrid's empty-row settings of a grid layout (the empty rows
' below the data): accepted and kept; the DataGridView shows no empty rows.
Namespace Infragistics.Win.UltraWinGrid
    Public Enum EmptyRowStyle
        ExtendFirstCell
    End Enum

    Public Class EmptyRowSettings
        Public Property ShowEmptyRows As Boolean
        Public Property Style As EmptyRowStyle
        Public Property CellAppearance As New Appearance
        Public Property EmptyAreaAppearance As New Appearance
    End Class
End Namespace
