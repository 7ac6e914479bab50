Namespace Infragistics.Win.UltraWinGrid
    ''' <summary>Stand-in for the grid's common header base: the caption a column header shows.</summary>
    Public MustInherit Class HeaderBase
        Public MustOverride Property Caption As String
    End Class
End Namespace
