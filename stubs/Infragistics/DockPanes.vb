' Stand-in for the Infragistics.Win.UltraWinDock event arguments of a pane's life in the dock
' manager (shown, hidden, activated, docked), as 020's main window handles them. Written from its callers.
Namespace Infragistics.Win.UltraWinDock
    Public Class PaneEventArgs : Inherits EventArgs
        Public Sub New(pane As DockableControlPane)
            Me.Pane = pane
        End Sub
        Public ReadOnly Property Pane As DockableControlPane
    End Class
    Public Class ControlPaneEventArgs : Inherits PaneEventArgs
        Public Sub New(pane As DockableControlPane)
            MyBase.New(pane)
        End Sub
    End Class
    Public Class PaneDisplayedEventArgs : Inherits PaneEventArgs
        Public Sub New(pane As DockableControlPane)
            MyBase.New(pane)
        End Sub
    End Class
    Public Class PaneHiddenEventArgs : Inherits PaneEventArgs
        Public Sub New(pane As DockableControlPane)
            MyBase.New(pane)
        End Sub
    End Class
End Namespace
