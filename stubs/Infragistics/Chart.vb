' Stand-in for Infragistics.Win.UltraWinChart (UltraChart) and Infragistics.UltraChart.* (styles,
' paint elements, effects), written from what the project's files call. The chart is a Windows
' Forms control that draws its DataSource's numeric columns as lines, one point per row, with the
' first text column as the row labels; appearance members are kept.
Imports System.ComponentModel
Imports System.Drawing
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Resources.Appearance

Namespace Infragistics.UltraChart.Shared.Styles
    Public Enum AxisLabelLayoutBehaviors
        None = 0 : Auto : UseCollection
    End Enum
    Public Enum AxisItemLabelFormat
        None = 0 : ItemLabel : DataValue
    End Enum
    Public Enum AxisRangeType
        Automatic = 0 : Custom
    End Enum
    Public Enum AxisTickStyle
        Percentage = 0 : DataInterval : Smart
    End Enum
    Public Enum ChartTypeData
        XAxisValues = 0 : XSeries : YAxisValues : YSeries : ChartAndLegend : Primary : ItemLabels : VariesBySeries : Row : RowData : DefaultData : CategorySeries : XDateTimeYValue : List : YAxis : ColumnData
    End Enum
    Public Enum ColorModels
        LinearRange = 0 : CustomLinear : CustomRandom : CustomSkin : PureRandom : Office2007Style : LinearStart : LinearRandom : Random : WireFrame
    End Enum
    Public Enum ColorScaling
        None = 0 : Increasing : Decreasing : Random : Oscillating : Series : EntirePalette
    End Enum
    Public Enum LegendLocation
        Left = 0 : Right : Top : Bottom : Inside
    End Enum
    Public Enum LineDrawStyle
        Solid = 0 : Dash : Dot : DashDot : DashDotDot : None
        [Default] = 0
    End Enum
    Public Enum PaintElementType
        None = 0 : SolidFill : Gradient : Hatch : Image : CustomBrush
    End Enum
    Public Enum TextOrientation
        Horizontal = 0 : VerticalLeftFacing : VerticalRightFacing : Custom
    End Enum
    Public Enum TooltipStyle
        None = 0 : ToolTipYValue : DataValue : SeriesLabelWithItemLabelWithValue : Custom : [Default] : DataValue_Item : LabelPlusDataValue : Series : Percent : Template : FormattedValue : DataValueWithSeriesLabel
    End Enum
    Public Enum ChartType
        LineChart = 0 : ColumnChart : BarChart : AreaChart : PieChart : LineChart3D : ColumnChart3D : BarChart3D : AreaChart3D : PieChart3D : Stack3DColumnChart : Stack3DBarChart : HeatMapChart3D
    End Enum
End Namespace

Namespace Infragistics.UltraChart.Resources.Appearance
    Public Class PaintElement
        Public Property ElementType As Global.Infragistics.UltraChart.Shared.Styles.PaintElementType
        Public Property Fill As Color
        Public Property Stroke As Color
        Public Property StrokeWidth As Integer
        ''' <summary>Where a gradient fill ends (empty: a plain fill).</summary>
        Public Property FillStopColor As Color = Color.Empty
        Public Property FillGradientStyle As Global.Infragistics.UltraChart.Shared.Styles.GradientStyle
    End Class
    Public Class GradientEffect
        Public Property Enabled As Boolean = True
    End Class
    Public Class PaintElementCollection
        Inherits List(Of PaintElement)
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinChart

    Public Class ChartGridLines
        Public Property AlphaLevel As Byte = 255
        Public Property Color As Color = Color.Gainsboro
        Public Property DrawStyle As LineDrawStyle
        Public Property Visible As Boolean = True
    End Class
    Public Class ChartLabelLayout
        Public Property Behavior As AxisLabelLayoutBehaviors
    End Class
    Public Class ChartSeriesLabels
        Public Property Font As Font
        Public Property FontColor As Color
        Public Property FormatString As String = ""
        Public Property HorizontalAlign As StringAlignment
        Public Property VerticalAlign As StringAlignment
        Public Property Orientation As TextOrientation
        Public Property Visible As Boolean = True
        Public ReadOnly Property Layout As New ChartLabelLayout
    End Class
    Public Class ChartAxisLabels
        Inherits ChartSeriesLabels
        Public Property ItemFormatString As String = ""
        Public Property ItemFormat As AxisItemLabelFormat
        Public Property OrientationAngle As Integer
        Public Property Flip As Boolean
        Public ReadOnly Property SeriesLabels As New ChartSeriesLabels
    End Class
    Public Class ChartMarginValue
        Public Property Value As Double
    End Class
    Public Class ChartMargin
        Public ReadOnly Property Near As New ChartMarginValue
        Public ReadOnly Property Far As New ChartMarginValue
    End Class
    ''' <summary>
    ''' This stub stores the axis settings but never draws them: OnPaint shows no axis lines,
    ''' labels, grid lines or strip lines, and it ignores RangeType Custom with RangeMin and
    ''' RangeMax. UltraChart draws each visible axis part and scales to the custom range when one is
    ''' set.
    ''' </summary>
    Public Class ChartAxis
        Public Property Extent As Integer
        Public Property LineColor As Color = Color.Gray
        Public Property LineThickness As Integer = 1
        Public Property RangeType As AxisRangeType
        Public Property RangeMin As Double
        Public Property RangeMax As Double
        Public Property TickmarkInterval As Double
        Public Property TickmarkPercentage As Double
        Public Property TickmarkStyle As AxisTickStyle
        Public Property Visible As Boolean = True
        Public ReadOnly Property Labels As New ChartAxisLabels
        Public ReadOnly Property MajorGridLines As New ChartGridLines
        Public ReadOnly Property MinorGridLines As New ChartGridLines
        Public ReadOnly Property Margin As New ChartMargin
        Public ReadOnly Property ScrollScale As New ChartScrollScale
        Public ReadOnly Property StripLines As New ChartStripLines
    End Class
    ''' <summary>Bands drawn across an axis; their paint is kept.</summary>
    Public Class ChartStripLines
        Public Property PE As PaintElement
        Public Property Visible As Boolean
    End Class
    Public Class ChartAxes
        Public Property BackColor As Color
        Public Property PE As PaintElement
        Public ReadOnly Property X As New ChartAxis
        Public ReadOnly Property X2 As New ChartAxis
        Public ReadOnly Property Y As New ChartAxis
        Public ReadOnly Property Y2 As New ChartAxis
        Public ReadOnly Property Z As New ChartAxis
        Public ReadOnly Property Z2 As New ChartAxis
    End Class
    Public Class ChartTransform3D
        Public Property XRotation As Single
        Public Property YRotation As Single
        Public Property ZRotation As Single
        Public Property Scale As Single = 100
        Public Property Perspective As Single
    End Class
    Public Class ChartBorder
        Public Property Color As Color
        Public Property DrawStyle As LineDrawStyle
        Public Property Thickness As Integer
    End Class
    Public Class ChartSkin
        Public ReadOnly Property PEs As New PaintElementCollection
    End Class
    Public Class ChartColorModel
        Public Property AlphaLevel As Byte = 255
        Public Property ColorBegin As Color = Color.SteelBlue
        Public Property ColorEnd As Color = Color.SteelBlue
        Public Property ModelStyle As ColorModels
        Public Property Scaling As ColorScaling
        Public ReadOnly Property Skin As New ChartSkin
        ''' <summary>The series' colours in turn, where set; else ColorBegin to ColorEnd.</summary>
        Public Property CustomPalette As Color()
    End Class
    Public Class ChartDataAppearance
        ''' <summary>
        ''' Series never reads SwapRowsAndColumns, so in this stub rows always stay the points.
        ''' UltraChart swaps rows and columns when it is set.
        ''' </summary>
        Public Property SwapRowsAndColumns As Boolean
        Public Property ZeroAligned As Boolean
        ''' <summary>Columns of the bound table that the chart leaves out.</summary>
        Friend ReadOnly Excluded As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        ''' <summary>Draws the bound table's column Name (Include) or leaves it out.</summary>
        Public Sub IncludeColumn(Name As String, Include As Boolean)
            If Include Then Excluded.Remove(Name) Else Excluded.Add(Name)
        End Sub
    End Class
    Public Class ChartEffects
        Public ReadOnly Property Effects As New List(Of Object)
    End Class
    ''' <summary>
    ''' This stub keeps the legend settings but never draws a legend. UltraChart draws one when
    ''' Visible is set.
    ''' </summary>
    Public Class ChartLegend
        Public Property BorderStyle As LineDrawStyle
        Public Property BorderThickness As Integer
        Public Property DataAssociation As ChartTypeData
        Public Property FontColor As Color
        Public Property Location As LegendLocation
        Public Property SpanPercentage As Integer
        Public Property Visible As Boolean
    End Class
    Public Class ChartTitle
        Public Property HorizontalAlign As StringAlignment
        Public Property Orientation As TextOrientation
        Public Property FontColor As Color = Color.Black
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
    End Class
    ''' <summary>
    ''' In this stub no tooltip is shown when the pointer rests on an item, whatever Format is.
    ''' UltraChart shows one.
    ''' </summary>
    Public Class ChartTooltips
        Public Property Format As TooltipStyle
        Public Property HighlightFillColor As Color
        Public Property HighlightOutlineColor As Color
    End Class
    Public Class ChartLineAppearance
        Public Property Thickness As Integer = 1
    End Class
    Public Class PieChartAppearance
        Public Property OthersCategoryPercent As Double
        Public Property OthersCategoryText As String = ""
    End Class
    Public Class ColumnChartAppearance
        Public Property ColumnSpacing As Integer
        Public Property SeriesSpacing As Integer
    End Class

    Public Class UltraChart
        Inherits System.Windows.Forms.Control
        Implements ISupportInitialize

        Private iDataSource As Object
        Public ReadOnly Property Axis As New ChartAxes
        Public ReadOnly Property Border As New ChartBorder
        Public ReadOnly Property ColorModel As New ChartColorModel
        Public ReadOnly Property Data As New ChartDataAppearance
        Public ReadOnly Property Effects As New ChartEffects
        Public ReadOnly Property Legend As New ChartLegend
        Public ReadOnly Property LineChart As New ChartLineAppearance
        Public Property AreaChart As New Global.Infragistics.UltraChart.Resources.Appearance.AreaChartAppearance
        Public ReadOnly Property PieChart As New PieChartAppearance
        Public ReadOnly Property DoughnutChart As New PieChartAppearance
        Public ReadOnly Property ColumnChart As New ColumnChartAppearance
        Public ReadOnly Property TitleTop As New ChartTitle
        ''' <summary>
        ''' OnPaint draws only TitleTop. This title and the left and right ones are stored and
        ''' ignored, unlike UltraChart, which draws each visible title.
        ''' </summary>
        Public ReadOnly Property TitleBottom As New ChartTitle
        Public ReadOnly Property TitleLeft As New ChartTitle
        Public ReadOnly Property TitleRight As New ChartTitle
        Public ReadOnly Property Tooltips As New ChartTooltips
        Public Property ChartType As ChartType
        ''' <summary>Rotation and zoom of the 3D types: kept, the chart is drawn flat.</summary>
        Public ReadOnly Property Transform3D As New ChartTransform3D
        ''' <summary>Text drawn when there is no data to draw.</summary>
        Public Property EmptyChartText As String = ""
        Public Property BorderStyle As System.Windows.Forms.BorderStyle
        Public Property TextRenderingHint As System.Drawing.Text.TextRenderingHint

        Public Sub New()
            Me.DoubleBuffered = True
            Me.BackColor = Color.White
        End Sub

        Public Property DataSource As Object
            Get
                Return iDataSource
            End Get
            Set(value As Object)
                iDataSource = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Draws the DataSource again.</summary>
        Public Sub DataBind()
            Invalidate()
        End Sub

        ''' <summary>Prints the chart as it is drawn on the screen.</summary>
        Public ReadOnly Property PrintDocument As System.Drawing.Printing.PrintDocument
            Get
                Dim d As New System.Drawing.Printing.PrintDocument
                AddHandler d.PrintPage, Sub(s, e)
                                            Using b As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
                                                DrawToBitmap(b, New Rectangle(0, 0, b.Width, b.Height))
                                                e.Graphics.DrawImage(b, e.MarginBounds.Location)
                                            End Using
                                        End Sub
                Return d
            End Get
        End Property

        ''' <summary>Prints the chart on the printer and page that the settings name.</summary>
        Public Sub PrintChart(Printer As System.Drawing.Printing.PrinterSettings, Page As System.Drawing.Printing.PageSettings)
            Dim d = PrintDocument
            d.PrinterSettings = Printer
            d.DefaultPageSettings = Page
            d.Print()
        End Sub

        Public Sub ResetData()
            iDataSource = Nothing
            Invalidate()
        End Sub

        ''' <summary>Rows of the bound table as (label, values); numeric columns only, DBNull as 0.</summary>
        Public Function Series() As List(Of KeyValuePair(Of String, Double()))
            Dim Result As New List(Of KeyValuePair(Of String, Double()))
            ' Only a DataTable or a DataView is read here, so any other DataSource gives no points
            ' and the empty-chart path. UltraChart also binds arrays and other lists.
            Dim dt As DataTable = TryCast(iDataSource, DataTable)
            If dt Is Nothing AndAlso TypeOf iDataSource Is DataView Then dt = DirectCast(iDataSource, DataView).ToTable
            If dt Is Nothing Then Return Result
            For Each r As DataRow In dt.Rows
                Dim Label As String = ""
                Dim Values As New List(Of Double)
                For Each c As DataColumn In dt.Columns
                    If Data.Excluded.Contains(c.ColumnName) Then Continue For
                    If c.DataType Is GetType(String) Then
                        If Label.Length = 0 Then Label = r(c) & ""
                    ElseIf IsDBNull(r(c)) Then
                        Values.Add(0)
                    Else
                        Values.Add(Convert.ToDouble(r(c)))
                    End If
                Next
                Result.Add(New KeyValuePair(Of String, Double())(Label, Values.ToArray))
            Next
            Return Result
        End Function

        Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim Top As Integer = 4
            If TitleTop.Visible AndAlso TitleTop.Text.Length > 0 Then
                Using b As New SolidBrush(TitleTop.FontColor)
                    g.DrawString(TitleTop.Text, Font, b, New RectangleF(4, 2, Math.Max(1, Width - 8), Font.Height + 2), New StringFormat With {.Alignment = TitleTop.HorizontalAlign})
                End Using
                Top += Font.Height + 4
            End If
            Dim Points = Series()
            If Points.Count = 0 Then
                If iDataSource IsNot Nothing Then RaiseEvent InvalidDataReceived(Me, New Global.Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs(EmptyChartText))
                If EmptyChartText.Length > 0 Then g.DrawString(EmptyChartText, Font, Brushes.Gray, 4, Top)
                Exit Sub
            End If
            ' AreaChart, AreaChart3D, LineChart3D and HeatMapChart3D match no case here, so they
            ' fall through to the flat line drawing below. UltraChart draws each type in its own
            ' form.
            Select Case ChartType
                Case ChartType.ColumnChart, ChartType.ColumnChart3D, ChartType.BarChart, ChartType.BarChart3D, ChartType.Stack3DColumnChart, ChartType.Stack3DBarChart
                    DrawColumns(g, Points, Top) : Exit Sub
                Case ChartType.PieChart, ChartType.PieChart3D
                    DrawPie(g, Points, Top) : Exit Sub
            End Select
            Dim Max As Double = 0
            For Each p In Points
                For Each v In p.Value
                    Max = Math.Max(Max, v)
                Next
            Next
            If Max <= 0 Then Max = 1
            Dim Area As New Rectangle(4, Top, Math.Max(1, Width - 8), Math.Max(1, Height - Top - 4))
            Dim StepX As Single = CSng(Area.Width / Math.Max(1, Points.Count - 1))
            ' This stub draws every series with the one ColorBegin pen and no point symbols.
            ' UltraChart gives each series its own colour from the colour model.
            Using pen As New Pen(ColorModel.ColorBegin, Math.Max(1, LineChart.Thickness))
                For s As Integer = 0 To Points(0).Value.Length - 1
                    For i As Integer = 1 To Points.Count - 1
                        If Points(i).Value.Length <= s Then Continue For
                        g.DrawLine(pen, Area.Left + StepX * (i - 1), CSng(Area.Bottom - Points(i - 1).Value(s) / Max * Area.Height), Area.Left + StepX * i, CSng(Area.Bottom - Points(i).Value(s) / Max * Area.Height))
                    Next
                Next
            End Using
        End Sub

        ''' <summary>Colour of series s of n, from ColorBegin to ColorEnd with the alpha level.</summary>
        Private Function SeriesColor(s As Integer, n As Integer) As Color
            If ColorModel.CustomPalette IsNot Nothing AndAlso ColorModel.CustomPalette.Length > 0 Then Return ColorModel.CustomPalette(s Mod ColorModel.CustomPalette.Length)
            Dim f As Double = If(n <= 1, 0, s / (n - 1))
            Dim a = ColorModel.ColorBegin, b = ColorModel.ColorEnd
            Return Color.FromArgb(ColorModel.AlphaLevel, CInt(a.R + (CInt(b.R) - a.R) * f), CInt(a.G + (CInt(b.G) - a.G) * f), CInt(a.B + (CInt(b.B) - a.B) * f))
        End Function

        ''' <summary>One group of columns a row, one column a value, heights scaled to the largest value.</summary>
        Private Sub DrawColumns(g As Graphics, Points As List(Of KeyValuePair(Of String, Double())), Top As Integer)
            Dim Max As Double = Math.Max(1, Points.SelectMany(Function(x) x.Value).DefaultIfEmpty(0).Max)
            Dim n As Integer = Math.Max(1, Points.Max(Function(x) x.Value.Length))
            Dim Area As New Rectangle(4, Top, Math.Max(1, Width - 8), Math.Max(1, Height - Top - 4))
            Dim GroupW As Single = CSng(Area.Width / Points.Count)
            Dim ColW As Single = Math.Max(1, GroupW * 0.8F / n)
            For i As Integer = 0 To Points.Count - 1
                For s As Integer = 0 To Points(i).Value.Length - 1
                    Dim h As Single = CSng(Math.Max(0, Points(i).Value(s)) / Max * Area.Height)
                    Dim Item As New Global.Infragistics.UltraChart.Core.Primitives.Primitive(New Global.Infragistics.UltraChart.Core.Primitives.DataPoint(Points(i).Key), Points(i).Value(s), SeriesColor(s, n))
                    RaiseEvent ChartDrawItem(Me, New Global.Infragistics.UltraChart.Shared.Events.ChartDrawItemEventArgs(Item))
                    Dim Col As New RectangleF(Area.Left + GroupW * i + GroupW * 0.1F + ColW * s, Area.Bottom - h, ColW, h)
                    If h > 0 AndAlso Not Item.PE.FillStopColor.IsEmpty Then
                        Using br As New System.Drawing.Drawing2D.LinearGradientBrush(Col, Item.PE.Fill, Item.PE.FillStopColor, System.Drawing.Drawing2D.LinearGradientMode.Vertical)
                            g.FillRectangle(br, Col)
                        End Using
                    Else
                        Using br As New SolidBrush(Item.PE.Fill)
                            g.FillRectangle(br, Col)
                        End Using
                    End If
                Next
            Next
        End Sub

        ''' <summary>The rows' first values as slices of a circle.</summary>
        Private Sub DrawPie(g As Graphics, Points As List(Of KeyValuePair(Of String, Double())), Top As Integer)
            Dim Values = Points.Select(Function(x) If(x.Value.Length > 0, Math.Max(0, x.Value(0)), 0)).ToList
            Dim Sum As Double = Values.Sum
            If Sum <= 0 Then Exit Sub
            ' Slices are drawn without labels, and PieChart.OthersCategoryPercent is ignored, so
            ' small slices are never merged. UltraChart's pie chart labels its slices and groups
            ' small ones into an Others slice.
            Dim d As Integer = Math.Max(1, Math.Min(Width - 8, Height - Top - 4))
            Dim Start As Single = 0
            For i As Integer = 0 To Values.Count - 1
                Dim Sweep As Single = CSng(Values(i) / Sum * 360)
                Using br As New SolidBrush(SeriesColor(i, Values.Count))
                    g.FillPie(br, 4, Top, d, d, Start, Sweep)
                End Using
                Start += Sweep
            Next
        End Sub

        Public Event DataItemOver As Global.Infragistics.UltraChart.Shared.Events.ChartDataEventHandler
        Public Event DataItemOut As Global.Infragistics.UltraChart.Shared.Events.ChartDataEventHandler
        Public Event ChartDataClicked As Global.Infragistics.UltraChart.Shared.Events.ChartDataEventHandler
        Private _over As Global.Infragistics.UltraChart.Shared.Events.ChartDataEventArgs

        ''' <summary>The drawn point within 6 pixels of p (row label, column name, value), or Nothing.</summary>
        Private Function PointAt(p As Point) As Global.Infragistics.UltraChart.Shared.Events.ChartDataEventArgs
            ' Hits are tested against line-chart point positions whatever ChartType is, so columns
            ' and pie slices are not found where they are drawn. UltraChart tests the items it
            ' actually drew.
            Dim Points = Series()
            Dim dt As DataTable = TryCast(iDataSource, DataTable)
            If dt Is Nothing AndAlso TypeOf iDataSource Is DataView Then dt = DirectCast(iDataSource, DataView).Table
            If Points.Count = 0 OrElse dt Is Nothing Then Return Nothing
            Dim Names = dt.Columns.Cast(Of DataColumn).Where(Function(c) c.DataType IsNot GetType(String) AndAlso Not Data.Excluded.Contains(c.ColumnName)).Select(Function(c) c.ColumnName).ToList
            Dim Max As Double = Math.Max(1, Points.SelectMany(Function(x) x.Value).DefaultIfEmpty(0).Max)
            Dim Top As Integer = If(TitleTop.Visible AndAlso TitleTop.Text.Length > 0, Font.Height + 8, 4)
            Dim Area As New Rectangle(4, Top, Math.Max(1, Width - 8), Math.Max(1, Height - Top - 4))
            Dim StepX As Single = CSng(Area.Width / Math.Max(1, Points.Count - 1))
            For i As Integer = 0 To Points.Count - 1
                For s As Integer = 0 To Points(i).Value.Length - 1
                    Dim y As Single = CSng(Area.Bottom - Points(i).Value(s) / Max * Area.Height)
                    If Math.Abs(Area.Left + StepX * i - p.X) <= 6 AndAlso Math.Abs(y - p.Y) <= 6 Then
                        Return New Global.Infragistics.UltraChart.Shared.Events.ChartDataEventArgs(Points(i).Key, Names(s), Points(i).Value(s)) With {
                            .Primitive = New Global.Infragistics.UltraChart.Core.Primitives.Primitive(New Global.Infragistics.UltraChart.Core.Primitives.DataPoint(Points(i).Key), Points(i).Value(s), ColorModel.ColorBegin)}
                    End If
                Next
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnMouseMove(e As System.Windows.Forms.MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim Hit = PointAt(e.Location)
            If _over IsNot Nothing AndAlso (Hit Is Nothing OrElse Hit.RowLabel <> _over.RowLabel OrElse Hit.ColumnLabel <> _over.ColumnLabel) Then
                RaiseEvent DataItemOut(Me, _over)
                _over = Nothing
            End If
            If Hit IsNot Nothing AndAlso _over Is Nothing Then
                _over = Hit
                RaiseEvent DataItemOver(Me, Hit)
            End If
        End Sub

        Protected Overrides Sub OnMouseClick(e As System.Windows.Forms.MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim Hit = PointAt(e.Location)
            If Hit IsNot Nothing Then RaiseEvent ChartDataClicked(Me, Hit)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        ''' <summary>Raised for each column before it is drawn (its fill may be changed).</summary>
        Public Event ChartDrawItem As EventHandler(Of Global.Infragistics.UltraChart.Shared.Events.ChartDrawItemEventArgs)
        ''' <summary>Raised when the bound data holds nothing to draw.</summary>
        Public Event InvalidDataReceived As EventHandler(Of Global.Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs)
    End Class
End Namespace
