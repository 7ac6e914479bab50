' Stand-in for the keyed lookups of Infragistics.Win.UltraWinDock's pane collections: a dock
' manager's control panes and dock areas are found by their Key.
Namespace Infragistics.Win.UltraWinDock
    ''' <summary>The control panes of a dock manager, also found by key.</summary>
    Public Class DockableControlPanesCollection
        Inherits List(Of DockableControlPane)
        Public Overloads Function Exists(key As String) As Boolean
            Return Me.Any(Function(p) p.Key = key)
        End Function
        Default Public Overloads ReadOnly Property Item(key As String) As DockableControlPane
            Get
                Return Me.First(Function(p) p.Key = key)
            End Get
        End Property
    End Class

    ''' <summary>The panes of a group or dock area; a control pane added to an area of a manager joins its ControlPanes.</summary>
    Public Class DockablePanesCollection
        Inherits List(Of DockablePaneBase)
        Private ReadOnly _owner As DockableGroupPane
        Public Sub New(owner As DockableGroupPane)
            _owner = owner
        End Sub
        Public Shadows Sub Add(pane As DockablePaneBase)
            MyBase.Add(pane)
            Dim area = TryCast(_owner, DockAreaPane)
            Dim cp = TryCast(pane, DockableControlPane)
            If area IsNot Nothing AndAlso area.Manager IsNot Nothing AndAlso cp IsNot Nothing Then area.Manager.AddAreaPane(area, cp)
        End Sub
    End Class
End Namespace
