Namespace Infragistics.Win.UltraWinGrid
    ''' <summary>Stand-in for the grid's common header base: the caption a column header shows and its appearance.</summary>
    Public MustInherit Class HeaderBase
        Public MustOverride Property Caption As String
        Public Property Appearance As New Appearance
    End Class
End Namespace
