' Stand-in for Infragistics UltraListView (Infragistics.Win.UltraWinListView): editing an item's
' text in place, with the event raised when the edit ends.
Namespace Infragistics.Win.UltraWinListView
    ''' <summary>The item being edited holds the new text; Cancel is True when the edit was cancelled.</summary>
    Public Class ItemExitingEditModeEventArgs : Inherits EventArgs
        Public Sub New(item As UltraListViewItem, cancel As Boolean)
            Me.Item = item
            Me.Cancel = cancel
        End Sub
        Public ReadOnly Property Item As UltraListViewItem
        Public Property Cancel As Boolean
    End Class

    Partial Public Class UltraListView
        Public Event ItemExitingEditMode As EventHandler(Of ItemExitingEditModeEventArgs)
        Protected Overrides Sub OnAfterLabelEdit(e As LabelEditEventArgs)
            MyBase.OnAfterLabelEdit(e)
            Dim Item = Items(e.Item)
            If Item Is Nothing Then Return
            If Not e.CancelEdit AndAlso e.Label IsNot Nothing Then Item.Text = e.Label
            RaiseEvent ItemExitingEditMode(Me, New ItemExitingEditModeEventArgs(Item, e.CancelEdit OrElse e.Label Is Nothing))
        End Sub
    End Class
End Namespace
