' Stand-in for the Infragistics.UltraChart pieces of a drawn chart item: the primitive (a column
' with its data point, value and paint element) that ChartDrawItem hands out before the item is
' drawn, and the event arguments of items and of data the chart cannot draw. Written from 020's
' route pane (dpRouteInfo).
Namespace Infragistics.UltraChart.Core.Primitives
    ''' <summary>The data point behind a drawn item: its row label.</summary>
    Public Class DataPoint
        Public Sub New(label As String)
            Me.Label = label
        End Sub
        Public ReadOnly Property Label As String
    End Class
    ''' <summary>A drawn item of the chart (a column), its data point and value.</summary>
    Public Class Primitive
        Public Sub New(point As DataPoint, value As Double, fill As Color)
            DataPoint = point
            Me.Value = value
            PE.Fill = fill
        End Sub
        Public ReadOnly Property DataPoint As DataPoint
        Public ReadOnly Property Value As Double
        Public ReadOnly Property PE As New Global.Infragistics.UltraChart.Resources.Appearance.PaintElement
    End Class
End Namespace

Namespace Infragistics.UltraChart.Shared.Events
    ''' <summary>An item about to be drawn; the handler may change its paint element.</summary>
    Public Class ChartDrawItemEventArgs
        Inherits EventArgs
        Public Sub New(primitive As Global.Infragistics.UltraChart.Core.Primitives.Primitive)
            Me.Primitive = primitive
        End Sub
        Public ReadOnly Property Primitive As Global.Infragistics.UltraChart.Core.Primitives.Primitive
        Public ReadOnly Property HasData As Boolean
            Get
                Return Primitive IsNot Nothing AndAlso Primitive.DataPoint IsNot Nothing
            End Get
        End Property
    End Class
    ''' <summary>The data source holds nothing the chart can draw.</summary>
    Public Class ChartDataInvalidEventArgs
        Inherits EventArgs
        Public Sub New(text As String)
            Me.Text = text
        End Sub
        Public ReadOnly Property Text As String
    End Class
End Namespace

Namespace Infragistics.UltraChart.Shared.Styles
    Public Enum GradientStyle
        None = 0 : Horizontal : Vertical : ForwardDiagonal : BackwardDiagonal : Circular : Elliptical : Rectangular
    End Enum
End Namespace
