' Stand-in for Infragistics UltraGrid (see Grid.vb): the grid events the contact
' centre's product lists (016 GetPodProdukt, frmListProducts, Manager_MJVeSkladech) name.
Namespace Infragistics.Win.UltraWinGrid
    Partial Public Class UltraGrid
        ''' <summary>Raised when the mouse leaves an element; elements are not tracked here, so it is not raised.</summary>
        Public Event MouseLeaveElement As EventHandler(Of UIElementEventArgs)
        ''' <summary>Raised before a row's pending edit is cancelled; edits are committed at once here, so it is not raised.</summary>
        Public Event BeforeRowCancelUpdate As EventHandler(Of CancelableRowEventArgs)
    End Class
End Namespace
