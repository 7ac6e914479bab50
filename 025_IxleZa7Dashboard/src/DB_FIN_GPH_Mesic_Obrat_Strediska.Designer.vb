<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DB_FIN_GPH_Mesic_Obrat_Strediska
    Inherits IDashboardPane

    'Form overrides dispose to clean up the component list.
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
        Dim Appearance1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim Appearance2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim GradientEffect2 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Me.UC1 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.UC2 = New Infragistics.Win.UltraWinChart.UltraChart()
        CType(Me.UC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.UC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UC1
        '
        Me.UC1.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Appearance1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        Appearance1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UC1.Axis.PE = Appearance1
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
        Me.UC1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.X.MajorGridLines.Visible = True
        Me.UC1.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.X.MinorGridLines.Visible = False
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
        Me.UC1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.X2.MajorGridLines.Visible = True
        Me.UC1.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.X2.MinorGridLines.Visible = False
        Me.UC1.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC1.Axis.X2.Visible = False
        Me.UC1.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UC1.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y.LineThickness = 1
        Me.UC1.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Y.MajorGridLines.Visible = True
        Me.UC1.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Y.MinorGridLines.Visible = False
        Me.UC1.Axis.Y.TickmarkInterval = 50R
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
        Me.UC1.Axis.Y2.TickmarkInterval = 50R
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
        Me.UC1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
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
        Me.UC1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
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
        Me.UC1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UC1.Border.Color = System.Drawing.Color.Gainsboro
        Me.UC1.ColorModel.AlphaLevel = CType(150, Byte)
        Me.UC1.ColorModel.ColorBegin = System.Drawing.Color.Pink
        Me.UC1.ColorModel.ColorEnd = System.Drawing.Color.DarkRed
        Me.UC1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.UC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC1.Effects.Effects.Add(GradientEffect1)
        Me.UC1.Location = New System.Drawing.Point(3, 3)
        Me.UC1.Name = "UC1"
        Me.UC1.Size = New System.Drawing.Size(227, 262)
        Me.UC1.TabIndex = 3
        Me.UC1.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.UC1.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.UC2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UC1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(466, 268)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'UC2
        '
        Me.UC2.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Appearance2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        Appearance2.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UC2.Axis.PE = Appearance2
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
        Me.UC2.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.X.MajorGridLines.Visible = True
        Me.UC2.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC2.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.X.MinorGridLines.Visible = False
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
        Me.UC2.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.X2.MajorGridLines.Visible = True
        Me.UC2.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC2.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.X2.MinorGridLines.Visible = False
        Me.UC2.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC2.Axis.X2.Visible = False
        Me.UC2.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC2.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC2.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UC2.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC2.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC2.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC2.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Y.LineThickness = 1
        Me.UC2.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC2.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.Y.MajorGridLines.Visible = True
        Me.UC2.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC2.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.Y.MinorGridLines.Visible = False
        Me.UC2.Axis.Y.TickmarkInterval = 50R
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
        Me.UC2.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC2.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Y2.Labels.Visible = False
        Me.UC2.Axis.Y2.LineThickness = 1
        Me.UC2.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC2.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.Y2.MajorGridLines.Visible = True
        Me.UC2.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC2.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.Y2.MinorGridLines.Visible = False
        Me.UC2.Axis.Y2.TickmarkInterval = 50R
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
        Me.UC2.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC2.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Z.LineThickness = 1
        Me.UC2.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC2.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.Z.MajorGridLines.Visible = True
        Me.UC2.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC2.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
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
        Me.UC2.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC2.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Z2.Labels.Visible = False
        Me.UC2.Axis.Z2.LineThickness = 1
        Me.UC2.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC2.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.Z2.MajorGridLines.Visible = True
        Me.UC2.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC2.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.Z2.MinorGridLines.Visible = False
        Me.UC2.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC2.Axis.Z2.Visible = False
        Me.UC2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UC2.Border.Color = System.Drawing.Color.Gainsboro
        Me.UC2.ColorModel.AlphaLevel = CType(150, Byte)
        Me.UC2.ColorModel.ColorBegin = System.Drawing.Color.Pink
        Me.UC2.ColorModel.ColorEnd = System.Drawing.Color.DarkRed
        Me.UC2.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.UC2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC2.Effects.Effects.Add(GradientEffect2)
        Me.UC2.Location = New System.Drawing.Point(236, 3)
        Me.UC2.Name = "UC2"
        Me.UC2.Size = New System.Drawing.Size(227, 262)
        Me.UC2.TabIndex = 4
        Me.UC2.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.UC2.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'DB_FIN_GPH_Mesic_Obrat_Strediska
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "DB_FIN_GPH_Mesic_Obrat_Strediska"
        Me.Size = New System.Drawing.Size(466, 268)
        CType(Me.UC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.UC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents UC1 As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents UC2 As Infragistics.Win.UltraWinChart.UltraChart
End Class
