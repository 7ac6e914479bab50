' Stand-in for the Infragistics.Win.UltraWinDock pieces that a form designer writes out: the dock
' areas and their panes (kept by the dock manager, their controls join its panes) and the
' windows that hold the docked controls (plain panels, so the controls show where they are docked).
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinDock
    Public Enum ChildPaneStyle
        [Default] = 0 : HorizontalSplit : VerticalSplit : TabGroup : SlidingGroup
    End Enum

    Public MustInherit Class DockablePaneBase
        Public Property Size As Size
        ''' <summary>Shows the pane's controls again.</summary>
        Public MustOverride Sub Show()
    End Class

    Public Class DockAreaPane
        Inherits DockableGroupPane
        Public Sub New(location As DockedLocation, id As Guid)
            Me.DockedLocation = location
        End Sub
        Public ReadOnly Property DockedLocation As DockedLocation
        Public Property DockedBefore As Guid
        Public Property SelectedTabIndex As Integer
        Public Property FloatingLocation As Point
        Public Sub New(location As DockedLocation, key As String)
            Me.DockedLocation = location : Me.Key = key
        End Sub
        Public Property Key As String = ""
        Friend Property Manager As UltraDockManager
    End Class

    ''' <summary>The dock areas of a manager; their control panes join the manager's ControlPanes.</summary>
    Public Class DockAreasCollection
        Inherits List(Of DockAreaPane)
        Private ReadOnly _manager As UltraDockManager
        Public Sub New(manager As UltraDockManager)
            _manager = manager
        End Sub
        Public Shadows Sub AddRange(areas As DockAreaPane())
            MyBase.AddRange(areas)
            For Each a In areas
                For Each p In a.Panes.OfType(Of DockableControlPane)()
                    _manager.ControlPanes.Add(p)
                    p.Manager = _manager : p.DockAreaPane = a
                Next
                For Each g In a.Panes.OfType(Of DockableGroupPane)()
                    For Each p In g.Panes.OfType(Of DockableControlPane)()
                        _manager.ControlPanes.Add(p)
                        p.Manager = _manager : p.DockAreaPane = a
                    Next
                Next
            Next
        End Sub
        Public Shadows Sub Add(area As DockAreaPane)
            MyBase.Add(area)
            area.Manager = _manager
            For Each p In area.Panes.OfType(Of DockableControlPane)()
                _manager.AddAreaPane(area, p)
            Next
        End Sub
        Public Overloads Function Exists(key As String) As Boolean
            Return Me.Any(Function(a) a.Key = key)
        End Function
        Default Public Overloads ReadOnly Property Item(key As String) As DockAreaPane
            Get
                Return Me.First(Function(a) a.Key = key)
            End Get
        End Property
    End Class

    ''' <summary>A panel of the dock manager's (tab area, docking area, window).</summary>
    Public Class DockPanel
        Inherits Panel
        Public Property Owner As UltraDockManager
    End Class
    Public Class UnpinnedTabArea
        Inherits DockPanel
        Public Sub New()
            Size = New Size(0, 0)
        End Sub
    End Class
    Public Class AutoHideControl
        Inherits DockPanel
        Public Sub New()
            Visible = False
        End Sub
    End Class
    Public Class WindowDockingArea
        Inherits DockPanel
    End Class
    Public Class DockableWindow
        Inherits DockPanel
    End Class
End Namespace
