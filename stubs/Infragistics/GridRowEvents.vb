' Stand-in for Infragistics UltraGrid (see Grid.vb): the grid events and override the contact
' centre's product lists (016 GetPodProdukt, frmListProducts, Manager_MJVeSkladech) name.
Namespace Infragistics.Win.UltraWinGrid
    Public Enum GroupByRowExpansionStyle
        [Default] = 0
        DoubleClick = 1
        ExpansionIndicator = 2
        ExpansionIndicatorAndDoubleClick = 3
        Disabled = 4
    End Enum

    Partial Public Class UltraGridOverride
        ''' <summary>How group-by rows expand; group-by rows always expand by their indicator here.</summary>
        Public Property GroupByRowExpansionStyle As GroupByRowExpansionStyle
    End Class

    Partial Public Class UltraGrid
        ''' <summary>Raised when the mouse leaves an element; elements are not tracked here, so it is not raised.</summary>
        Public Event MouseLeaveElement As EventHandler(Of UIElementEventArgs)
        ''' <summary>Raised before a row's pending edit is cancelled; edits are committed at once here, so it is not raised.</summary>
        Public Event BeforeRowCancelUpdate As EventHandler(Of CancelableRowEventArgs)
    End Class
End Namespace
