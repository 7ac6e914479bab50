' Stand-in for Infragistics.Win.UltraWinDock.DockableGroupPane: a pane (or a dock area) that holds
' other panes (tabbed or split), as 041's chart designer writes it out. Written from its callers.
Namespace Infragistics.Win.UltraWinDock
    Public Class DockableGroupPane
        Inherits DockablePaneBase
        ''' <summary>The designer's form: the pane's id, its parent's and the float and dock positions.</summary>
        Public Sub New(id As Guid, floatingParentId As Guid, floatingIndex As Integer, dockedParentId As Guid, dockedIndex As Integer)
        End Sub
        Protected Sub New()
        End Sub
        Public Property ChildPaneStyle As ChildPaneStyle
        Public ReadOnly Property Panes As New DockablePanesCollection(Me)
        Public Overrides Sub Show()
            For Each p In Panes
                p.Show()
            Next
        End Sub
    End Class
End Namespace
