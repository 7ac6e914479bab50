<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dpRouteInfo
    Inherits Ixleza.Controls.IMDIDockableControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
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
        Dim ColorModel1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UC1 = New Infragistics.Win.UltraWinChart.UltraChart
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.IButtonOption1 = New Ixleza.Controls.IButtonOption
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.IChartProgress1 = New Ixleza.Controls.IChartProgress
        CType(Me.UC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UC1
        '
        Me.UC1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.BarChart
        Me.UC1.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        ColorModel1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        ColorModel1.Fill = System.Drawing.Color.Cornsilk
        ColorModel1.Stroke = System.Drawing.Color.DarkGray
        Me.UC1.Axis.PE = ColorModel1
        Me.UC1.Axis.X.Extent = 40
        Me.UC1.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC1.Axis.X.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UC1.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.UC1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC1.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.X.LineColor = System.Drawing.Color.DarkGray
        Me.UC1.Axis.X.LineThickness = 1
        Me.UC1.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.X.MajorGridLines.Visible = True
        Me.UC1.Axis.X.Margin.Near.Value = -0.4878048780487805
        Me.UC1.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.X.MinorGridLines.Visible = True
        Me.UC1.Axis.X.TickmarkInterval = 40.0R
        Me.UC1.Axis.X.TickmarkPercentage = 5.0R
        Me.UC1.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC1.Axis.X.Visible = True
        Me.UC1.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC1.Axis.X2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UC1.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.UC1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC1.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.X2.Labels.Visible = False
        Me.UC1.Axis.X2.LineThickness = 1
        Me.UC1.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.X2.MajorGridLines.Visible = True
        Me.UC1.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.X2.MinorGridLines.Visible = False
        Me.UC1.Axis.X2.TickmarkInterval = 40.0R
        Me.UC1.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC1.Axis.X2.Visible = False
        Me.UC1.Axis.Y.Extent = 150
        Me.UC1.Axis.Y.Labels.FontColor = System.Drawing.Color.White
        Me.UC1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC1.Axis.Y.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UC1.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.White
        Me.UC1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y.Labels.SeriesLabels.Visible = False
        Me.UC1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y.LineColor = System.Drawing.Color.DarkGray
        Me.UC1.Axis.Y.LineThickness = 1
        Me.UC1.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.DimGray
        Me.UC1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Y.MajorGridLines.Visible = True
        Me.UC1.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.DimGray
        Me.UC1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC1.Axis.Y.MinorGridLines.Visible = True
        Me.UC1.Axis.Y.ScrollScale.Height = 15
        Me.UC1.Axis.Y.ScrollScale.Scale = 0.5R
        Me.UC1.Axis.Y.ScrollScale.Visible = True
        PaintElement1.ElementType = CType(16, Infragistics.UltraChart.Shared.Styles.PaintElementType)
        PaintElement1.Fill = System.Drawing.Color.LightGray
        PaintElement1.FillGradientStyle = CType(3, Infragistics.UltraChart.Shared.Styles.GradientStyle)
        Me.UC1.Axis.Y.StripLines.PE = PaintElement1
        Me.UC1.Axis.Y.TickmarkPercentage = 5.0R
        Me.UC1.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC1.Axis.Y.Visible = True
        Me.UC1.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.Y2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UC1.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y2.Labels.Visible = False
        Me.UC1.Axis.Y2.LineThickness = 1
        Me.UC1.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Y2.MajorGridLines.Visible = True
        Me.UC1.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Y2.MinorGridLines.Visible = False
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
        Me.UC1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Z.MajorGridLines.Visible = True
        Me.UC1.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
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
        Me.UC1.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Z2.Labels.Visible = False
        Me.UC1.Axis.Z2.LineThickness = 1
        Me.UC1.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Z2.MajorGridLines.Visible = True
        Me.UC1.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Z2.MinorGridLines.Visible = False
        Me.UC1.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC1.Axis.Z2.Visible = False
        Me.UC1.BackColor = System.Drawing.Color.Transparent
        Me.UC1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UC1.Border.Color = System.Drawing.Color.White
        Me.UC1.Border.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.DashDotDot
        Me.UC1.Border.Thickness = 0
        Me.UC1.ColorModel.AlphaLevel = CType(200, Byte)
        Me.UC1.ColorModel.ColorBegin = System.Drawing.Color.Red
        Me.UC1.ColorModel.ColorEnd = System.Drawing.Color.Crimson
        Me.UC1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.UC1.ColorModel.Scaling = Infragistics.UltraChart.Shared.Styles.ColorScaling.Increasing
        PaintElement2.Stroke = System.Drawing.Color.DodgerBlue
        PaintElement2.StrokeWidth = 10
        Me.UC1.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement2})
        Me.UC1.Data.ZeroAligned = True
        Me.UC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC1.Effects.Effects.Add(GradientEffect1)
        Me.UC1.Legend.FontColor = System.Drawing.Color.White
        Me.UC1.Location = New System.Drawing.Point(0, 37)
        Me.UC1.Name = "UC1"
        Me.UC1.Size = New System.Drawing.Size(381, 331)
        Me.UC1.TabIndex = 9
        Me.UC1.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        Me.UC1.TitleBottom.FontColor = System.Drawing.Color.White
        Me.UC1.TitleLeft.FontColor = System.Drawing.Color.White
        Me.UC1.TitleRight.FontColor = System.Drawing.Color.White
        Me.UC1.TitleTop.FontColor = System.Drawing.Color.White
        Me.UC1.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.UC1.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.IButtonOption1)
        Me.Panel1.Controls.Add(Me.ILabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(381, 37)
        Me.Panel1.TabIndex = 12
        '
        'IButtonOption1
        '
        Me.IButtonOption1.CheckedIndex = 1
        Me.IButtonOption1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IButtonOption1.Location = New System.Drawing.Point(80, 5)
        Me.IButtonOption1.Name = "IButtonOption1"
        Me.IButtonOption1.Opt1Text = "Váha (Kg)"
        Me.IButtonOption1.Opt2Text = "Limit (Kg)"
        Me.IButtonOption1.Opt3Text = "Trasa"
        Me.IButtonOption1.Size = New System.Drawing.Size(296, 27)
        Me.IButtonOption1.TabIndex = 11
        '
        'ILabel1
        '
        Appearance2.ForeColor = System.Drawing.Color.White
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance2
        Me.ILabel1.AutoSize = True
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel1.Location = New System.Drawing.Point(5, 5)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel1.Size = New System.Drawing.Size(75, 27)
        Me.ILabel1.TabIndex = 12
        Me.ILabel1.Text = "Řadit podle:"
        '
        'IChartProgress1
        '
        Me.IChartProgress1.BackColor = System.Drawing.Color.Transparent
        Me.IChartProgress1.Location = New System.Drawing.Point(194, 67)
        Me.IChartProgress1.Name = "IChartProgress1"
        Me.IChartProgress1.Padding = New System.Windows.Forms.Padding(10)
        Me.IChartProgress1.Size = New System.Drawing.Size(140, 57)
        Me.IChartProgress1.TabIndex = 10
        '
        'dpRouteInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.IChartProgress1)
        Me.Controls.Add(Me.UC1)
        Me.Controls.Add(Me.Panel1)
        Me.GroupName = "Sklad & logistika"
        Me.Name = "dpRouteInfo"
        Me.Size = New System.Drawing.Size(381, 368)
        Me.TextCaption = "LOGISTIKA - Vytížení tras"
        CType(Me.UC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents UC1 As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents IChartProgress1 As Ixleza.Controls.IChartProgress
    Friend WithEvents IButtonOption1 As Ixleza.Controls.IButtonOption
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel

End Class
