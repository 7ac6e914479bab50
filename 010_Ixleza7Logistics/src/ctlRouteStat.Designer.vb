<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlRouteStat
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            BGLoader1.Dispose()
            BGLoader2.Dispose()
            BGLoader3.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim GradientEffect2 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim GradientEffect3 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement4 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement5 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement6 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Any1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Any2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Any3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Any4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Any5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Any6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.IChartProgress1 = New Ixleza.Controls.IChartProgress()
        Me.UC1 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.IChartProgress2 = New Ixleza.Controls.IChartProgress()
        Me.UC2 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.IChartProgress3 = New Ixleza.Controls.IChartProgress()
        Me.UC3 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.UC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.UC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.IChartProgress1)
        Me.UltraTabPageControl8.Controls.Add(Me.UC1)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(841, 435)
        '
        'IChartProgress1
        '
        Me.IChartProgress1.BackColor = System.Drawing.Color.White
        Me.IChartProgress1.Location = New System.Drawing.Point(468, 23)
        Me.IChartProgress1.Name = "IChartProgress1"
        Me.IChartProgress1.Padding = New System.Windows.Forms.Padding(10)
        Me.IChartProgress1.Size = New System.Drawing.Size(319, 121)
        Me.IChartProgress1.TabIndex = 9
        '
        'UC1
        '
        Me.UC1.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UC1.Axis.PE = PaintElement1
        Me.UC1.Axis.X.Extent = 100
        Me.UC1.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UC1.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.X.LineThickness = 1
        Me.UC1.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC1.Axis.X.MajorGridLines.Visible = True
        Me.UC1.Axis.X.Margin.Near.Value = -0.48780487804878048R
        Me.UC1.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC1.Axis.X.MinorGridLines.Visible = True
        Me.UC1.Axis.X.TickmarkPercentage = 5.0R
        Me.UC1.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC1.Axis.X.Visible = True
        Me.UC1.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC1.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UC1.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.X2.Labels.Visible = False
        Me.UC1.Axis.X2.LineThickness = 1
        Me.UC1.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC1.Axis.X2.MajorGridLines.Visible = True
        Me.UC1.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC1.Axis.X2.MinorGridLines.Visible = False
        Me.UC1.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC1.Axis.X2.Visible = False
        Me.UC1.Axis.Y.Extent = 100
        Me.UC1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:0#> Kg"
        Me.UC1.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC1.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y.LineColor = System.Drawing.Color.WhiteSmoke
        Me.UC1.Axis.Y.LineThickness = 1
        Me.UC1.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC1.Axis.Y.MajorGridLines.Visible = True
        Me.UC1.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UC1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
        Me.UC1.Axis.Y.MinorGridLines.Visible = True
        Me.UC1.Axis.Y.TickmarkInterval = 50.0R
        Me.UC1.Axis.Y.TickmarkPercentage = 5.0R
        Me.UC1.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC1.Axis.Y.Visible = True
        Me.UC1.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UC1.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UC1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y2.Labels.Visible = False
        Me.UC1.Axis.Y2.LineThickness = 1
        Me.UC1.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC1.Axis.Y2.MajorGridLines.Visible = True
        Me.UC1.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC1.Axis.Y2.MinorGridLines.Visible = False
        Me.UC1.Axis.Y2.TickmarkInterval = 50.0R
        Me.UC1.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC1.Axis.Y2.Visible = False
        Me.UC1.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.Z.Labels.ItemFormatString = ""
        Me.UC1.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Z.Labels.Visible = False
        Me.UC1.Axis.Z.LineThickness = 1
        Me.UC1.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC1.Axis.Z.MajorGridLines.Visible = True
        Me.UC1.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC1.Axis.Z.MinorGridLines.Visible = False
        Me.UC1.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC1.Axis.Z.Visible = False
        Me.UC1.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.Z2.Labels.ItemFormatString = ""
        Me.UC1.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Z2.Labels.Visible = False
        Me.UC1.Axis.Z2.LineThickness = 1
        Me.UC1.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC1.Axis.Z2.MajorGridLines.Visible = True
        Me.UC1.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC1.Axis.Z2.MinorGridLines.Visible = False
        Me.UC1.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC1.Axis.Z2.Visible = False
        Me.UC1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UC1.Border.Color = System.Drawing.Color.White
        Me.UC1.Border.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Border.Thickness = 0
        Me.UC1.ColorModel.AlphaLevel = CType(150, Byte)
        Me.UC1.ColorModel.ColorBegin = System.Drawing.Color.CornflowerBlue
        Me.UC1.ColorModel.ColorEnd = System.Drawing.Color.SteelBlue
        Me.UC1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.UC1.ColorModel.Scaling = Infragistics.UltraChart.Shared.Styles.ColorScaling.Increasing
        PaintElement3.Stroke = System.Drawing.Color.DodgerBlue
        PaintElement3.StrokeWidth = 10
        Me.UC1.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement3})
        Me.UC1.Data.ZeroAligned = True
        Me.UC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC1.Effects.Effects.Add(GradientEffect1)
        Me.UC1.Location = New System.Drawing.Point(0, 0)
        Me.UC1.Name = "UC1"
        Me.UC1.Size = New System.Drawing.Size(841, 435)
        Me.UC1.TabIndex = 8
        Me.UC1.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        Me.UC1.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.UC1.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.IChartProgress2)
        Me.UltraTabPageControl6.Controls.Add(Me.UC2)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(841, 435)
        '
        'IChartProgress2
        '
        Me.IChartProgress2.BackColor = System.Drawing.Color.White
        Me.IChartProgress2.Location = New System.Drawing.Point(479, 44)
        Me.IChartProgress2.Name = "IChartProgress2"
        Me.IChartProgress2.Padding = New System.Windows.Forms.Padding(10)
        Me.IChartProgress2.Size = New System.Drawing.Size(279, 99)
        Me.IChartProgress2.TabIndex = 10
        '
        'UC2
        '
        Me.UC2.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement2.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UC2.Axis.PE = PaintElement2
        Me.UC2.Axis.X.Extent = 100
        Me.UC2.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC2.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC2.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UC2.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC2.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC2.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC2.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.X.LineThickness = 1
        Me.UC2.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC2.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC2.Axis.X.MajorGridLines.Visible = True
        Me.UC2.Axis.X.Margin.Near.Value = -0.48780487804878048R
        Me.UC2.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC2.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC2.Axis.X.MinorGridLines.Visible = True
        Me.UC2.Axis.X.TickmarkPercentage = 5.0R
        Me.UC2.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC2.Axis.X.Visible = True
        Me.UC2.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC2.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC2.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UC2.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC2.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC2.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC2.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.X2.Labels.Visible = False
        Me.UC2.Axis.X2.LineThickness = 1
        Me.UC2.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC2.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC2.Axis.X2.MajorGridLines.Visible = True
        Me.UC2.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC2.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC2.Axis.X2.MinorGridLines.Visible = False
        Me.UC2.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC2.Axis.X2.Visible = False
        Me.UC2.Axis.Y.Extent = 100
        Me.UC2.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC2.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:# ### ##0>"
        Me.UC2.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC2.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC2.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UC2.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC2.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC2.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Y.LineColor = System.Drawing.Color.WhiteSmoke
        Me.UC2.Axis.Y.LineThickness = 1
        Me.UC2.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC2.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC2.Axis.Y.MajorGridLines.Visible = True
        Me.UC2.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Y.MinorGridLines.Color = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UC2.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
        Me.UC2.Axis.Y.MinorGridLines.Visible = True
        Me.UC2.Axis.Y.RangeMax = 1000.0R
        Me.UC2.Axis.Y.TickmarkInterval = 20.0R
        Me.UC2.Axis.Y.TickmarkPercentage = 5.0R
        Me.UC2.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC2.Axis.Y.Visible = True
        Me.UC2.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC2.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC2.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UC2.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC2.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC2.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UC2.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC2.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC2.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Y2.Labels.Visible = False
        Me.UC2.Axis.Y2.LineThickness = 1
        Me.UC2.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC2.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC2.Axis.Y2.MajorGridLines.Visible = True
        Me.UC2.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC2.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC2.Axis.Y2.MinorGridLines.Visible = False
        Me.UC2.Axis.Y2.TickmarkInterval = 20.0R
        Me.UC2.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC2.Axis.Y2.Visible = False
        Me.UC2.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC2.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC2.Axis.Z.Labels.ItemFormatString = ""
        Me.UC2.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC2.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC2.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC2.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC2.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Z.Labels.Visible = False
        Me.UC2.Axis.Z.LineThickness = 1
        Me.UC2.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC2.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC2.Axis.Z.MajorGridLines.Visible = True
        Me.UC2.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC2.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC2.Axis.Z.MinorGridLines.Visible = False
        Me.UC2.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC2.Axis.Z.Visible = False
        Me.UC2.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC2.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC2.Axis.Z2.Labels.ItemFormatString = ""
        Me.UC2.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC2.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC2.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC2.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC2.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Z2.Labels.Visible = False
        Me.UC2.Axis.Z2.LineThickness = 1
        Me.UC2.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC2.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC2.Axis.Z2.MajorGridLines.Visible = True
        Me.UC2.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC2.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC2.Axis.Z2.MinorGridLines.Visible = False
        Me.UC2.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC2.Axis.Z2.Visible = False
        Me.UC2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UC2.Border.Color = System.Drawing.Color.White
        Me.UC2.Border.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Border.Thickness = 0
        Me.UC2.ColorModel.AlphaLevel = CType(150, Byte)
        Me.UC2.ColorModel.ColorBegin = System.Drawing.Color.CornflowerBlue
        Me.UC2.ColorModel.ColorEnd = System.Drawing.Color.SteelBlue
        Me.UC2.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.UC2.ColorModel.Scaling = Infragistics.UltraChart.Shared.Styles.ColorScaling.Increasing
        PaintElement4.Stroke = System.Drawing.Color.DodgerBlue
        PaintElement4.StrokeWidth = 10
        Me.UC2.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement4})
        Me.UC2.Data.ZeroAligned = True
        Me.UC2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC2.Effects.Effects.Add(GradientEffect2)
        Me.UC2.Location = New System.Drawing.Point(0, 0)
        Me.UC2.Name = "UC2"
        Me.UC2.Size = New System.Drawing.Size(841, 435)
        Me.UC2.TabIndex = 7
        Me.UC2.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        Me.UC2.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.UC2.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.IChartProgress3)
        Me.UltraTabPageControl1.Controls.Add(Me.UC3)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 31)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(841, 435)
        '
        'IChartProgress3
        '
        Me.IChartProgress3.BackColor = System.Drawing.Color.White
        Me.IChartProgress3.Location = New System.Drawing.Point(479, 44)
        Me.IChartProgress3.Name = "IChartProgress3"
        Me.IChartProgress3.Padding = New System.Windows.Forms.Padding(10)
        Me.IChartProgress3.Size = New System.Drawing.Size(279, 99)
        Me.IChartProgress3.TabIndex = 12
        '
        'UC3
        '
        Me.UC3.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement5.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement5.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UC3.Axis.PE = PaintElement5
        Me.UC3.Axis.X.Extent = 100
        Me.UC3.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC3.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC3.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC3.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UC3.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC3.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC3.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC3.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC3.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC3.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC3.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC3.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC3.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC3.Axis.X.LineThickness = 1
        Me.UC3.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC3.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC3.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC3.Axis.X.MajorGridLines.Visible = True
        Me.UC3.Axis.X.Margin.Near.Value = -0.48780487804878048R
        Me.UC3.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC3.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC3.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC3.Axis.X.MinorGridLines.Visible = True
        Me.UC3.Axis.X.TickmarkPercentage = 5.0R
        Me.UC3.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC3.Axis.X.Visible = True
        Me.UC3.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC3.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC3.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC3.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UC3.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC3.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC3.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC3.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC3.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC3.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC3.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC3.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC3.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC3.Axis.X2.Labels.Visible = False
        Me.UC3.Axis.X2.LineThickness = 1
        Me.UC3.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC3.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC3.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC3.Axis.X2.MajorGridLines.Visible = True
        Me.UC3.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC3.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC3.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC3.Axis.X2.MinorGridLines.Visible = False
        Me.UC3.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC3.Axis.X2.Visible = False
        Me.UC3.Axis.Y.Extent = 100
        Me.UC3.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC3.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC3.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:#0>"
        Me.UC3.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC3.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC3.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC3.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC3.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UC3.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC3.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC3.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC3.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC3.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC3.Axis.Y.LineColor = System.Drawing.Color.WhiteSmoke
        Me.UC3.Axis.Y.LineThickness = 1
        Me.UC3.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC3.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC3.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC3.Axis.Y.MajorGridLines.Visible = True
        Me.UC3.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC3.Axis.Y.MinorGridLines.Color = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UC3.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
        Me.UC3.Axis.Y.MinorGridLines.Visible = True
        Me.UC3.Axis.Y.RangeMax = 1000.0R
        Me.UC3.Axis.Y.TickmarkInterval = 50.0R
        Me.UC3.Axis.Y.TickmarkPercentage = 5.0R
        Me.UC3.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC3.Axis.Y.Visible = True
        Me.UC3.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC3.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC3.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC3.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UC3.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC3.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC3.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC3.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC3.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UC3.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC3.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC3.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC3.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC3.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC3.Axis.Y2.Labels.Visible = False
        Me.UC3.Axis.Y2.LineThickness = 1
        Me.UC3.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC3.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC3.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC3.Axis.Y2.MajorGridLines.Visible = True
        Me.UC3.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC3.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC3.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC3.Axis.Y2.MinorGridLines.Visible = False
        Me.UC3.Axis.Y2.TickmarkInterval = 50.0R
        Me.UC3.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC3.Axis.Y2.Visible = False
        Me.UC3.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC3.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC3.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC3.Axis.Z.Labels.ItemFormatString = ""
        Me.UC3.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC3.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC3.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC3.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC3.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC3.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC3.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC3.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC3.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC3.Axis.Z.Labels.Visible = False
        Me.UC3.Axis.Z.LineThickness = 1
        Me.UC3.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC3.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC3.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC3.Axis.Z.MajorGridLines.Visible = True
        Me.UC3.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC3.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC3.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC3.Axis.Z.MinorGridLines.Visible = False
        Me.UC3.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC3.Axis.Z.Visible = False
        Me.UC3.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC3.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC3.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC3.Axis.Z2.Labels.ItemFormatString = ""
        Me.UC3.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC3.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC3.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC3.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC3.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC3.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC3.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC3.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC3.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC3.Axis.Z2.Labels.Visible = False
        Me.UC3.Axis.Z2.LineThickness = 1
        Me.UC3.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC3.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC3.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC3.Axis.Z2.MajorGridLines.Visible = True
        Me.UC3.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC3.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC3.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC3.Axis.Z2.MinorGridLines.Visible = False
        Me.UC3.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC3.Axis.Z2.Visible = False
        Me.UC3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UC3.Border.Color = System.Drawing.Color.White
        Me.UC3.Border.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC3.Border.Thickness = 0
        Me.UC3.ColorModel.AlphaLevel = CType(150, Byte)
        Me.UC3.ColorModel.ColorBegin = System.Drawing.Color.CornflowerBlue
        Me.UC3.ColorModel.ColorEnd = System.Drawing.Color.SteelBlue
        Me.UC3.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.UC3.ColorModel.Scaling = Infragistics.UltraChart.Shared.Styles.ColorScaling.Increasing
        PaintElement6.Stroke = System.Drawing.Color.DodgerBlue
        PaintElement6.StrokeWidth = 10
        Me.UC3.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement6})
        Me.UC3.Data.ZeroAligned = True
        Me.UC3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC3.Effects.Effects.Add(GradientEffect3)
        Me.UC3.Location = New System.Drawing.Point(0, 0)
        Me.UC3.Name = "UC3"
        Me.UC3.Size = New System.Drawing.Size(841, 435)
        Me.UC3.TabIndex = 11
        Me.UC3.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        Me.UC3.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.UC3.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(841, 435)
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Any1.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        Any1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Any1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Any1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Any1.BorderColor = System.Drawing.Color.Transparent
        Any1.FontData.BoldAsString = "False"
        Me.tbPhones_Customer.ActiveTabAppearance = Any1
        Any2.BackColor = System.Drawing.Color.WhiteSmoke
        Any2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Any2.BorderColor = System.Drawing.Color.Transparent
        Any2.BorderColor2 = System.Drawing.Color.Transparent
        Any2.BorderColor3DBase = System.Drawing.Color.Transparent
        Any2.FontData.SizeInPoints = 10.0!
        Any2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbPhones_Customer.Appearance = Any2
        Me.tbPhones_Customer.AutoTranslate = True
        Any3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Any3.BorderColor = System.Drawing.Color.Transparent
        Any3.BorderColor2 = System.Drawing.Color.Transparent
        Me.tbPhones_Customer.ClientAreaAppearance = Any3
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl8)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl1)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(0, 5)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Any4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Any4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Any4.ForeColor = System.Drawing.Color.White
        Me.tbPhones_Customer.SelectedTabAppearance = Any4
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(841, 466)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(10)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(10)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2010Ribbon
        Any5.BackColor = System.Drawing.Color.WhiteSmoke
        Any5.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Any5
        Me.tbPhones_Customer.TabIndex = 455
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(0, 2)
        Me.tbPhones_Customer.TabPageMargins.Bottom = 0
        Me.tbPhones_Customer.TabPageMargins.Left = 0
        Me.tbPhones_Customer.TabPageMargins.Right = 0
        Me.tbPhones_Customer.TabPageMargins.Top = 5
        Any6.BorderColor = System.Drawing.Color.Transparent
        UltraTab7.Appearance = Any6
        UltraTab7.Key = "Reklamace"
        UltraTab7.TabPage = Me.UltraTabPageControl8
        UltraTab7.Text = "Váha na trasu (1 Měsíc)"
        UltraTab8.Key = "Spolehlivost"
        UltraTab8.TabPage = Me.UltraTabPageControl6
        UltraTab8.Text = "Obrat na trasu (1 Měsíc)"
        UltraTab9.Key = "PodlePrijemcu"
        UltraTab9.TabPage = Me.UltraTabPageControl1
        UltraTab9.Text = "Počet příjemců na trasu (1 Měsíc)"
        UltraTab10.TabPage = Me.UltraTabSharedControlsPage4
        UltraTab10.Text = "tab1"
        UltraTab10.Visible = False
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab7, UltraTab8, UltraTab9, UltraTab10})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(841, 435)
        '
        'ctlRouteStat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.tbPhones_Customer)
        Me.Name = "ctlRouteStat"
        Me.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Size = New System.Drawing.Size(841, 471)
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.UC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.UC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents UC2 As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents UC1 As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents IChartProgress1 As Ixleza.Controls.IChartProgress
    Friend WithEvents IChartProgress2 As Ixleza.Controls.IChartProgress
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents IChartProgress3 As Ixleza.Controls.IChartProgress
    Private WithEvents UC3 As Infragistics.Win.UltraWinChart.UltraChart

End Class
