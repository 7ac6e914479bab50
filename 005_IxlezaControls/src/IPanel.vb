Imports Infragistics.Win.UltraWinDock

''' <summary>
''' Docking area that reports a priority level of 1000 to the dockable controls.
''' </summary>
Public Class IPanel
    Inherits Infragistics.Win.Misc.UltraPanel
    Implements IDockingArea

    'expose a PriorityLevel property in order for the parent
    'dockable controls to determine which window should be the child that sets focus.
    Public ReadOnly Property PriorityLevel() As Integer Implements IDockingArea.PriorityLevel
        Get
            Return 1000
        End Get
    End Property
End Class

Public Class IPanelArea
    Inherits Panel
    Implements IDockingArea

    Public ReadOnly Property PriorityLevel() As Integer Implements IDockingArea.PriorityLevel
        Get
            ' Same priority as IPanel, so neither panel type outranks the other.
            Return 1000
        End Get
    End Property
End Class
