' Stand-in for Infragistics members around scrolling and element events: the grid's row scroll
' region (the first row shown), the element events' arguments and the toolbar's key-press
' arguments.
Namespace Infragistics.Win
    ''' <summary>The element of a whole control; it keeps the element the mouse entered last.</summary>
    Public Class ControlUIElementBase
        Inherits UIElement
        Public Property LastElementEntered As UIElement
    End Class
    Public Class UIElementEventArgs : Inherits EventArgs
        Public Sub New(element As UIElement)
            Me.Element = element
        End Sub
        Public ReadOnly Property Element As UIElement
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinGrid
    ''' <summary>The grid's scrolling: ScrollPosition is the index of the first row shown.</summary>
    Public Class RowScrollRegion
        Private ReadOnly _grid As UltraGrid
        Public Sub New(grid As UltraGrid)
            _grid = grid
        End Sub
        Public Property ScrollPosition As Integer
            Get
                Return Math.Max(0, _grid.FirstDisplayedScrollingRowIndex)
            End Get
            Set(value As Integer)
                If _grid.RowCount > 0 Then _grid.FirstDisplayedScrollingRowIndex = Math.Max(0, Math.Min(value, _grid.RowCount - 1))
            End Set
        End Property
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinToolbars
    Public Class ToolKeyPressEventArgs : Inherits KeyPressEventArgs
        Public Sub New(tool As ToolBase, keyChar As Char)
            MyBase.New(keyChar)
            Me.Tool = tool
        End Sub
        Public ReadOnly Property Tool As ToolBase
    End Class
End Namespace

