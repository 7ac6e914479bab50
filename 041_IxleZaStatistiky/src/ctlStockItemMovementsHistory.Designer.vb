<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlStockItemMovementsHistory
    Inherits System.Windows.Forms.UserControl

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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AreaChartAppearance1 As Infragistics.UltraChart.Resources.Appearance.AreaChartAppearance = New Infragistics.UltraChart.Resources.Appearance.AreaChartAppearance
        Dim LineAppearance1 As Infragistics.UltraChart.Resources.Appearance.LineAppearance = New Infragistics.UltraChart.Resources.Appearance.LineAppearance
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim PaintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlStockItemMovementsHistory))
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.IButtonOption1 = New Ixleza.Controls.IButtonOption
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UC1 = New Infragistics.Win.UltraWinChart.UltraChart
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.lblKusy = New Ixleza.Controls.ILabel
        Me.lblPrumerMes = New Ixleza.Controls.ILabel
        Me.ILabel5 = New Ixleza.Controls.ILabel
        Me.lblMJ1 = New Ixleza.Controls.ILabel
        Me.lblMJ2 = New Ixleza.Controls.ILabel
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.lblOdberatele = New Ixleza.Controls.ILabel
        Me.ILabel8 = New Ixleza.Controls.ILabel
        Me.ILabel9 = New Ixleza.Controls.ILabel
        Me.lblVydejky = New Ixleza.Controls.ILabel
        Me.ILabel11 = New Ixleza.Controls.ILabel
        Me.chkOstatniDodavatele = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.IChartProgress1 = New Ixleza.Controls.IChartProgress
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOstatniDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.IButtonOption1)
        Me.Panel1.Controls.Add(Me.ILabel1)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.chkOstatniDodavatele)
        Me.Panel1.Controls.Add(Me.ILabel4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel1.Size = New System.Drawing.Size(824, 42)
        Me.Panel1.TabIndex = 9
        '
        'IButtonOption1
        '
        Me.IButtonOption1.CheckedIndex = 2
        Me.IButtonOption1.Dock = System.Windows.Forms.DockStyle.Left
        Me.IButtonOption1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.IButtonOption1.Location = New System.Drawing.Point(263, 8)
        Me.IButtonOption1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.IButtonOption1.Name = "IButtonOption1"
        Me.IButtonOption1.Opt1Text = "12 měsíců"
        Me.IButtonOption1.Opt2Text = "24 měsíců"
        Me.IButtonOption1.Opt3Text = "36 měsíců"
        Me.IButtonOption1.Size = New System.Drawing.Size(289, 26)
        Me.IButtonOption1.TabIndex = 10
        '
        'ILabel1
        '
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.FontData.SizeInPoints = 10.0!
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance1
        Me.ILabel1.AutoSize = True
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel1.Location = New System.Drawing.Point(180, 8)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel1.Size = New System.Drawing.Size(83, 26)
        Me.ILabel1.TabIndex = 11
        Me.ILabel1.Text = "Zobrazit za"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.ILabel9)
        Me.Panel2.Controls.Add(Me.lblVydejky)
        Me.Panel2.Controls.Add(Me.ILabel11)
        Me.Panel2.Controls.Add(Me.ILabel3)
        Me.Panel2.Controls.Add(Me.lblOdberatele)
        Me.Panel2.Controls.Add(Me.ILabel8)
        Me.Panel2.Controls.Add(Me.lblMJ2)
        Me.Panel2.Controls.Add(Me.lblMJ1)
        Me.Panel2.Controls.Add(Me.lblPrumerMes)
        Me.Panel2.Controls.Add(Me.ILabel5)
        Me.Panel2.Controls.Add(Me.lblKusy)
        Me.Panel2.Controls.Add(Me.ILabel2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(565, 42)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(259, 265)
        Me.Panel2.TabIndex = 10
        Me.Panel2.Visible = False
        '
        'UC1
        '
        Me.UC1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.AreaChart
        LineAppearance1.IconAppearance.Icon = Infragistics.UltraChart.Shared.Styles.SymbolIcon.NoSymbol
        LineAppearance1.IconAppearance.IconSize = Infragistics.UltraChart.Shared.Styles.SymbolIconSize.Extra_Large
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.DodgerBlue
        PaintElement1.Stroke = System.Drawing.Color.CornflowerBlue
        PaintElement1.StrokeWidth = 0
        LineAppearance1.IconAppearance.PE = PaintElement1
        LineAppearance1.LineStyle.EndStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.NoAnchor
        LineAppearance1.LineStyle.StartStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.NoAnchor
        LineAppearance1.SplineTension = 0.2!
        LineAppearance1.Thickness = 0
        AreaChartAppearance1.LineAppearances.Add(LineAppearance1)
        AreaChartAppearance1.LineDrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Default
        AreaChartAppearance1.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Flat
        AreaChartAppearance1.LineStartCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.SquareAnchor
        AreaChartAppearance1.LineThickness = 1
        Me.UC1.AreaChart = AreaChartAppearance1
        Me.UC1.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement2.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UC1.Axis.PE = PaintElement2
        Me.UC1.Axis.X.Extent = 77
        Me.UC1.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UC1.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.UC1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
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
        Me.UC1.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC1.Axis.X2.Visible = False
        Me.UC1.Axis.Y.Extent = 32
        Me.UC1.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UC1.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
        Me.UC1.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UC1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC1.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
        Me.UC1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y.LineColor = System.Drawing.Color.WhiteSmoke
        Me.UC1.Axis.Y.LineThickness = 1
        Me.UC1.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Y.MajorGridLines.Visible = True
        Me.UC1.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UC1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Default
        Me.UC1.Axis.Y.MinorGridLines.Visible = True
        Me.UC1.Axis.Y.TickmarkInterval = 20.0R
        Me.UC1.Axis.Y.TickmarkPercentage = 5.0R
        Me.UC1.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC1.Axis.Y.Visible = True
        Me.UC1.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UC1.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
        Me.UC1.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UC1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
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
        Me.UC1.Axis.Y2.TickmarkInterval = 20.0R
        Me.UC1.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC1.Axis.Y2.Visible = False
        Me.UC1.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.Z.Labels.ItemFormatString = ""
        Me.UC1.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
        Me.UC1.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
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
        Me.UC1.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
        Me.UC1.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC1.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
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
        Me.UC1.Border.Color = System.Drawing.Color.White
        Me.UC1.Border.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.DashDot
        Me.UC1.Border.Thickness = 0
        Me.UC1.ColorModel.AlphaLevel = CType(255, Byte)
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
        Me.UC1.Location = New System.Drawing.Point(0, 42)
        Me.UC1.Name = "UC1"
        Me.UC1.Size = New System.Drawing.Size(565, 265)
        Me.UC1.TabIndex = 7
        Me.UC1.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        Me.UC1.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.UC1.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'ILabel2
        '
        Appearance6.FontData.SizeInPoints = 9.0!
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance6
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(6, 6)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(138, 23)
        Me.ILabel2.TabIndex = 0
        Me.ILabel2.Text = "Celkem prodáno:"
        '
        'lblKusy
        '
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.ItalicAsString = "False"
        Appearance7.FontData.SizeInPoints = 9.0!
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblKusy.Appearance = Appearance7
        Me.lblKusy.AutoTranslate = False
        Me.lblKusy.Location = New System.Drawing.Point(150, 6)
        Me.lblKusy.Name = "lblKusy"
        Me.lblKusy.Size = New System.Drawing.Size(61, 23)
        Me.lblKusy.TabIndex = 1
        Me.lblKusy.Text = "0"
        '
        'lblPrumerMes
        '
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.ItalicAsString = "False"
        Appearance3.FontData.SizeInPoints = 9.0!
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblPrumerMes.Appearance = Appearance3
        Me.lblPrumerMes.AutoTranslate = False
        Me.lblPrumerMes.Location = New System.Drawing.Point(150, 31)
        Me.lblPrumerMes.Name = "lblPrumerMes"
        Me.lblPrumerMes.Size = New System.Drawing.Size(61, 23)
        Me.lblPrumerMes.TabIndex = 3
        Me.lblPrumerMes.Text = "0"
        '
        'ILabel5
        '
        Appearance4.FontData.SizeInPoints = 9.0!
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance4
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Location = New System.Drawing.Point(6, 31)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(138, 23)
        Me.ILabel5.TabIndex = 2
        Me.ILabel5.Text = "Průměr na 1 měsíc:"
        '
        'lblMJ1
        '
        Appearance5.FontData.SizeInPoints = 9.0!
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMJ1.Appearance = Appearance5
        Me.lblMJ1.AutoTranslate = False
        Me.lblMJ1.Location = New System.Drawing.Point(214, 6)
        Me.lblMJ1.Name = "lblMJ1"
        Me.lblMJ1.Size = New System.Drawing.Size(36, 23)
        Me.lblMJ1.TabIndex = 4
        Me.lblMJ1.Text = "MJ"
        '
        'lblMJ2
        '
        Appearance2.FontData.SizeInPoints = 9.0!
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblMJ2.Appearance = Appearance2
        Me.lblMJ2.AutoTranslate = False
        Me.lblMJ2.Location = New System.Drawing.Point(214, 31)
        Me.lblMJ2.Name = "lblMJ2"
        Me.lblMJ2.Size = New System.Drawing.Size(36, 23)
        Me.lblMJ2.TabIndex = 5
        Me.lblMJ2.Text = "MJ"
        '
        'ILabel3
        '
        Appearance13.FontData.SizeInPoints = 9.0!
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance13
        Me.ILabel3.AutoTranslate = False
        Me.ILabel3.Location = New System.Drawing.Point(214, 76)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(36, 23)
        Me.ILabel3.TabIndex = 8
        Me.ILabel3.Text = "x"
        '
        'lblOdberatele
        '
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.FontData.ItalicAsString = "False"
        Appearance12.FontData.SizeInPoints = 9.0!
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblOdberatele.Appearance = Appearance12
        Me.lblOdberatele.AutoTranslate = False
        Me.lblOdberatele.Location = New System.Drawing.Point(150, 76)
        Me.lblOdberatele.Name = "lblOdberatele"
        Me.lblOdberatele.Size = New System.Drawing.Size(61, 23)
        Me.lblOdberatele.TabIndex = 7
        Me.lblOdberatele.Text = "0"
        '
        'ILabel8
        '
        Appearance11.FontData.SizeInPoints = 9.0!
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.ILabel8.Appearance = Appearance11
        Me.ILabel8.AutoTranslate = True
        Me.ILabel8.Location = New System.Drawing.Point(6, 76)
        Me.ILabel8.Name = "ILabel8"
        Me.ILabel8.Size = New System.Drawing.Size(138, 23)
        Me.ILabel8.TabIndex = 6
        Me.ILabel8.Text = "Celkem odeběratelé:"
        '
        'ILabel9
        '
        Appearance8.FontData.SizeInPoints = 9.0!
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.ILabel9.Appearance = Appearance8
        Me.ILabel9.AutoTranslate = False
        Me.ILabel9.Location = New System.Drawing.Point(214, 53)
        Me.ILabel9.Name = "ILabel9"
        Me.ILabel9.Size = New System.Drawing.Size(36, 23)
        Me.ILabel9.TabIndex = 11
        Me.ILabel9.Text = "x"
        '
        'lblVydejky
        '
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.ItalicAsString = "False"
        Appearance9.FontData.SizeInPoints = 9.0!
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblVydejky.Appearance = Appearance9
        Me.lblVydejky.AutoTranslate = False
        Me.lblVydejky.Location = New System.Drawing.Point(150, 53)
        Me.lblVydejky.Name = "lblVydejky"
        Me.lblVydejky.Size = New System.Drawing.Size(61, 23)
        Me.lblVydejky.TabIndex = 10
        Me.lblVydejky.Text = "0"
        '
        'ILabel11
        '
        Appearance10.FontData.SizeInPoints = 9.0!
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.ILabel11.Appearance = Appearance10
        Me.ILabel11.AutoTranslate = True
        Me.ILabel11.Location = New System.Drawing.Point(6, 53)
        Me.ILabel11.Name = "ILabel11"
        Me.ILabel11.Size = New System.Drawing.Size(138, 23)
        Me.ILabel11.TabIndex = 9
        Me.ILabel11.Text = "Celkem výdejky:"
        '
        'chkOstatniDodavatele
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Appearance14.BorderColor = System.Drawing.Color.Transparent
        Appearance14.BorderColor2 = System.Drawing.Color.Transparent
        Appearance14.FontData.BoldAsString = "False"
        Appearance14.FontData.SizeInPoints = 10.0!
        Appearance14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Appearance14.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance14.TextHAlignAsString = "Right"
        Me.chkOstatniDodavatele.Appearance = Appearance14
        Me.chkOstatniDodavatele.AutoSize = True
        Me.chkOstatniDodavatele.BackColor = System.Drawing.Color.Transparent
        Me.chkOstatniDodavatele.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkOstatniDodavatele.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Appearance15.BorderColor = System.Drawing.Color.Transparent
        Appearance15.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        Me.chkOstatniDodavatele.CheckedAppearance = Appearance15
        Me.chkOstatniDodavatele.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkOstatniDodavatele.Location = New System.Drawing.Point(137, 8)
        Me.chkOstatniDodavatele.Name = "chkOstatniDodavatele"
        Me.chkOstatniDodavatele.Size = New System.Drawing.Size(33, 26)
        Me.chkOstatniDodavatele.Style = Infragistics.Win.EditCheckStyle.Switch
        Me.chkOstatniDodavatele.TabIndex = 10012
        Me.chkOstatniDodavatele.TabStop = False
        Me.chkOstatniDodavatele.UseAppStyling = False
        Me.chkOstatniDodavatele.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.chkOstatniDodavatele.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel4
        '
        Appearance16.FontData.BoldAsString = "False"
        Appearance16.FontData.SizeInPoints = 10.0!
        Appearance16.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance16
        Me.ILabel4.AutoSize = True
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel4.Location = New System.Drawing.Point(8, 8)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel4.Size = New System.Drawing.Size(129, 26)
        Me.ILabel4.TabIndex = 10013
        Me.ILabel4.Text = "Ostatní dodavatelé"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(170, 8)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(10, 26)
        Me.Panel4.TabIndex = 10014
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightGray
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(9, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1, 26)
        Me.Panel5.TabIndex = 0
        '
        'IChartProgress1
        '
        Me.IChartProgress1.BackColor = System.Drawing.Color.White
        Me.IChartProgress1.Location = New System.Drawing.Point(56, 73)
        Me.IChartProgress1.Name = "IChartProgress1"
        Me.IChartProgress1.Size = New System.Drawing.Size(432, 185)
        Me.IChartProgress1.TabIndex = 11
        '
        'ctlStockItemMovementsHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.IChartProgress1)
        Me.Controls.Add(Me.UC1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "ctlStockItemMovementsHistory"
        Me.Size = New System.Drawing.Size(824, 307)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.UC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOstatniDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents UC1 As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents IButtonOption1 As Ixleza.Controls.IButtonOption
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblKusy As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMJ2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMJ1 As Ixleza.Controls.ILabel
    Friend WithEvents lblPrumerMes As Ixleza.Controls.ILabel
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents lblOdberatele As Ixleza.Controls.ILabel
    Friend WithEvents ILabel8 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel9 As Ixleza.Controls.ILabel
    Friend WithEvents lblVydejky As Ixleza.Controls.ILabel
    Friend WithEvents ILabel11 As Ixleza.Controls.ILabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents chkOstatniDodavatele As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents IChartProgress1 As Ixleza.Controls.IChartProgress

End Class
