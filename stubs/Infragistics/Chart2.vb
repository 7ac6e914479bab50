' Stand-in for Infragistics (Infragistics.UltraChart): area-chart and line appearances, line caps,
' point symbols and the axis scroll scale that the parts' chart designers set. The chart draws its
' series as UltraChart does; these settings are kept.

Namespace Infragistics.UltraChart.Shared.Styles
    Public Enum LineCapStyle
        Flat = 0 : Square : Round : Triangle : NoAnchor : SquareAnchor : RoundAnchor : DiamondAnchor : ArrowAnchor : Adjustable
    End Enum
    Public Enum SymbolIcon
        None = 0 : Circle : Square : Diamond : Triangle : Cross : Character : Random : NoSymbol
    End Enum
    Public Enum SymbolIconSize
        [Default] = 0 : Small : Medium : Large : SizeMedium2 : Custom : [Auto] : Extra_Large
    End Enum
End Namespace

Namespace Infragistics.UltraChart.Resources.Appearance
    Public Class LineStyle
        Public Property StartStyle As Global.Infragistics.UltraChart.Shared.Styles.LineCapStyle
        Public Property EndStyle As Global.Infragistics.UltraChart.Shared.Styles.LineCapStyle
    End Class
    Public Class IconAppearance
        Public Property Icon As Global.Infragistics.UltraChart.Shared.Styles.SymbolIcon
        Public Property IconSize As Global.Infragistics.UltraChart.Shared.Styles.SymbolIconSize
        Public Property PE As PaintElement
    End Class
    Public Class LineAppearance
        Public ReadOnly Property IconAppearance As New IconAppearance
        Public ReadOnly Property LineStyle As New LineStyle
        Public Property SplineTension As Single
        Public Property Thickness As Integer
    End Class
    Public Class AreaChartAppearance
        Public ReadOnly Property LineAppearances As New List(Of LineAppearance)
        Public Property LineDrawStyle As Global.Infragistics.UltraChart.Shared.Styles.LineDrawStyle
        Public Property LineStartCapStyle As Global.Infragistics.UltraChart.Shared.Styles.LineCapStyle
        Public Property LineEndCapStyle As Global.Infragistics.UltraChart.Shared.Styles.LineCapStyle
        Public Property LineThickness As Integer
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinChart
    ''' <summary>Scroll and zoom of an axis: kept, the chart shows the whole range.</summary>
    Public Class ChartScrollScale
        Public Property Visible As Boolean
        Public Property Width As Integer
        Public Property Height As Integer
        Public Property Scale As Double = 1
        Public Property Scroll As Double
    End Class
End Namespace
