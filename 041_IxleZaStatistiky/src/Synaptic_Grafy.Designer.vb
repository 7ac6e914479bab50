<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Grafy
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim ScrollBarLook2 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim ScrollBarLook3 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim ScrollBarLook4 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim ScrollBarLook5 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim ScrollBarLook6 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, New System.Guid("d53b21e3-7c42-4de1-a02e-3c5808fa4886"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("8a767577-b345-4415-9bc6-fa83ab9c3d7c"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("d53b21e3-7c42-4de1-a02e-3c5808fa4886"), -1)
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("8a027cdd-5ba2-463e-beea-905422a8d24d"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("d53b21e3-7c42-4de1-a02e-3c5808fa4886"), -1)
        Dim DockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("699878ec-518b-457c-bd6c-4741a939baa4"))
        Dim DockableControlPane3 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("f52ad6aa-2110-483e-9f06-f7d039505108"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("699878ec-518b-457c-bd6c-4741a939baa4"), -1)
        Dim DockableControlPane4 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("55510fb4-715c-44d1-bf10-04d5f1f0cb20"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("699878ec-518b-457c-bd6c-4741a939baa4"), -1)
        Dim DockableControlPane5 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("344840ac-62f0-425e-bb2e-8f093ae32f16"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("699878ec-518b-457c-bd6c-4741a939baa4"), -1)
        Me.GrdUpr = New Core.IxleZaGrid()
        Me.LstColumns = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.pn_Progress = New System.Windows.Forms.Panel()
        Me.LblProgress = New Ixleza.Controls.ILabel()
        Me.PG1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.UC = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.GrdOrig = New Core.IxleZaGrid()
        Me.BtnData = New Ixleza.Controls.IStandardButton()
        Me.CboChartType = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CboBarvy = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.BtnPrint = New Ixleza.Controls.IStandardButton()
        Me.USZoom = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.USAlpha = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.LblStupne3 = New Ixleza.Controls.ILabel()
        Me.LblStupne2 = New Ixleza.Controls.ILabel()
        Me.LblStupne1 = New Ixleza.Controls.ILabel()
        Me.SB3 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.SB2 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.SB1 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._Synaptic_GrafyUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Synaptic_GrafyUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Synaptic_GrafyUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Synaptic_GrafyUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Synaptic_GrafyAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.pn_Nastaveni = New System.Windows.Forms.Panel()
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.UltraColorPicker1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.UltraColorPicker2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DockableWindow4 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow5 = New Infragistics.Win.UltraWinDock.DockableWindow()
        CType(Me.GrdUpr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pn_Progress.SuspendLayout()
        CType(Me.UC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdOrig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboChartType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.CboBarvy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.pn_Nastaveni.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.DockableWindow3.SuspendLayout()
        CType(Me.UltraColorPicker1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraColorPicker2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.DockableWindow4.SuspendLayout()
        Me.DockableWindow5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrdUpr
        '
        Me.GrdUpr.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdUpr.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GrdUpr.DisplayLayout.InterBandSpacing = 10
        Me.GrdUpr.DisplayLayout.Override.RowSelectorWidth = 12
        Me.GrdUpr.DisplayLayout.Override.RowSpacingAfter = 0
        Me.GrdUpr.DisplayLayout.Override.RowSpacingBefore = 0
        Me.GrdUpr.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(1, 68, 208)
        Me.GrdUpr.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GrdUpr.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.GrdUpr.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GrdUpr.Location = New System.Drawing.Point(0, 18)
        Me.GrdUpr.Name = "GrdUpr"
        Me.GrdUpr.Size = New System.Drawing.Size(516, 123)
        Me.GrdUpr.TabIndex = 31
        '
        'LstColumns
        '
        Me.LstColumns.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LstColumns.CheckBoxes = True
        Me.LstColumns.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.LstColumns.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LstColumns.Location = New System.Drawing.Point(0, 18)
        Me.LstColumns.Name = "LstColumns"
        Me.LstColumns.Size = New System.Drawing.Size(189, 123)
        Me.LstColumns.TabIndex = 42
        Me.LstColumns.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Sloupec"
        Me.ColumnHeader1.Width = 169
        '
        'pn_Progress
        '
        Me.pn_Progress.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pn_Progress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pn_Progress.Controls.Add(Me.LblProgress)
        Me.pn_Progress.Controls.Add(Me.PG1)
        Me.pn_Progress.Location = New System.Drawing.Point(172, 180)
        Me.pn_Progress.Name = "pn_Progress"
        Me.pn_Progress.Size = New System.Drawing.Size(366, 60)
        Me.pn_Progress.TabIndex = 34
        Me.pn_Progress.Visible = False
        '
        'LblProgress
        '
        Me.LblProgress.Location = New System.Drawing.Point(6, 8)
        Me.LblProgress.Name = "LblProgress"
        Me.LblProgress.Size = New System.Drawing.Size(346, 16)
        Me.LblProgress.TabIndex = 28
        Me.LblProgress.Text = "---"
        Me.LblProgress.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'PG1
        '
        Me.PG1.Location = New System.Drawing.Point(4, 28)
        Me.PG1.Name = "PG1"
        Me.PG1.Size = New System.Drawing.Size(348, 20)
        Me.PG1.TabIndex = 27
        Me.PG1.Text = "[Formatted]"
        '
        'UC
        '
        Me.UC.Axis.X.Labels.Flip = False
        Me.UC.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC.Axis.X.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.ItemLabel
        Me.UC.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UC.Axis.X.Labels.OrientationAngle = 0
        Me.UC.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.X.ScrollScale.Height = 10
        Me.UC.Axis.X.ScrollScale.Visible = False
        Me.UC.Axis.X.ScrollScale.Width = 15
        Me.UC.Axis.X.TickmarkInterval = 0R
        Me.UC.Axis.X2.Labels.Flip = False
        Me.UC.Axis.X2.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.ItemLabel
        Me.UC.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UC.Axis.X2.Labels.OrientationAngle = 0
        Me.UC.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.X2.ScrollScale.Height = 10
        Me.UC.Axis.X2.ScrollScale.Visible = False
        Me.UC.Axis.X2.ScrollScale.Width = 15
        Me.UC.Axis.X2.TickmarkInterval = 0R
        Me.UC.Axis.Y.Labels.Flip = False
        Me.UC.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC.Axis.Y.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.DataValue
        Me.UC.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.00>"
        Me.UC.Axis.Y.Labels.OrientationAngle = 0
        Me.UC.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.Y.ScrollScale.Height = 10
        Me.UC.Axis.Y.ScrollScale.Visible = False
        Me.UC.Axis.Y.ScrollScale.Width = 15
        Me.UC.Axis.Y.TickmarkInterval = 0R
        Me.UC.Axis.Y2.Labels.Flip = False
        Me.UC.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC.Axis.Y2.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.DataValue
        Me.UC.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.00>"
        Me.UC.Axis.Y2.Labels.OrientationAngle = 0
        Me.UC.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.Y2.ScrollScale.Height = 10
        Me.UC.Axis.Y2.ScrollScale.Visible = False
        Me.UC.Axis.Y2.ScrollScale.Width = 15
        Me.UC.Axis.Y2.TickmarkInterval = 0R
        Me.UC.Axis.Z.Labels.Flip = False
        Me.UC.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC.Axis.Z.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.DataValue
        Me.UC.Axis.Z.Labels.ItemFormatString = "<DATA_VALUE:00.00>"
        Me.UC.Axis.Z.Labels.OrientationAngle = 0
        Me.UC.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.Z.ScrollScale.Height = 10
        Me.UC.Axis.Z.ScrollScale.Visible = False
        Me.UC.Axis.Z.ScrollScale.Width = 15
        Me.UC.Axis.Z.TickmarkInterval = 0R
        Me.UC.Axis.Z2.Labels.Flip = False
        Me.UC.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC.Axis.Z2.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.None
        Me.UC.Axis.Z2.Labels.ItemFormatString = ""
        Me.UC.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC.Axis.Z2.Labels.OrientationAngle = 0
        Me.UC.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.Z2.ScrollScale.Height = 10
        Me.UC.Axis.Z2.ScrollScale.Visible = False
        Me.UC.Axis.Z2.ScrollScale.Width = 15
        Me.UC.Axis.Z2.TickmarkInterval = 0R
        Me.UC.Border.Thickness = 0
        Me.UC.ColorModel.ColorBegin = System.Drawing.Color.Gold
        Me.UC.ColorModel.ColorEnd = System.Drawing.Color.Crimson
        Me.UC.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.UC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC.EmptyChartText = ""
        Me.UC.Location = New System.Drawing.Point(0, 92)
        Me.UC.Name = "UC"
        Me.UC.Size = New System.Drawing.Size(710, 226)
        Me.UC.TabIndex = 29
        '
        'GrdOrig
        '
        Me.GrdOrig.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdOrig.Location = New System.Drawing.Point(536, 226)
        Me.GrdOrig.Name = "GrdOrig"
        Me.GrdOrig.Size = New System.Drawing.Size(134, 88)
        Me.GrdOrig.TabIndex = 32
        Me.GrdOrig.Text = "UltraGrid1"
        Me.GrdOrig.Visible = False
        '
        'BtnData
        '
        Me.BtnData.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnData.Location = New System.Drawing.Point(161, 48)
        Me.BtnData.Name = "BtnData"
        Me.BtnData.Size = New System.Drawing.Size(68, 20)
        Me.BtnData.TabIndex = 25
        Me.BtnData.Text = "Data"
        '
        'CboChartType
        '
        Me.CboChartType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboChartType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboChartType.Location = New System.Drawing.Point(92, 2)
        Me.CboChartType.Name = "CboChartType"
        Me.CboChartType.Size = New System.Drawing.Size(150, 21)
        Me.CboChartType.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(2, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Typ grafu :"
        Me.Label1.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.BtnPrint)
        Me.Panel2.Controls.Add(Me.USZoom)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.USAlpha)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.BtnData)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 18)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(235, 69)
        Me.Panel2.TabIndex = 35
        '
        'CboBarvy
        '
        Me.CboBarvy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboBarvy.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboBarvy.Location = New System.Drawing.Point(92, 24)
        Me.CboBarvy.Name = "CboBarvy"
        Me.CboBarvy.Size = New System.Drawing.Size(150, 21)
        Me.CboBarvy.TabIndex = 47
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(2, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 20)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "Barevný model :"
        Me.Label7.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrint.Location = New System.Drawing.Point(91, 48)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(68, 20)
        Me.BtnPrint.TabIndex = 45
        Me.BtnPrint.Text = "Tisk"
        '
        'USZoom
        '
        Me.USZoom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.USZoom.Location = New System.Drawing.Point(76, 26)
        Me.USZoom.Name = "USZoom"
        Me.USZoom.NonAutoSize = New System.Drawing.Size(102, 22)
        Me.USZoom.ScrollBarInfo.Enabled = True
        Me.USZoom.ScrollBarInfo.Maximum = 250
        Me.USZoom.ScrollBarInfo.Minimum = 1
        ScrollBarLook2.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.BothAtLeftTop
        Me.USZoom.ScrollBarInfo.ScrollBarLook = ScrollBarLook2
        Me.USZoom.ScrollBarInfo.Value = 1
        Me.USZoom.Size = New System.Drawing.Size(154, 20)
        Me.USZoom.TabIndex = 43
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(2, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 18)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "Zoom :"
        Me.Label6.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'USAlpha
        '
        Me.USAlpha.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.USAlpha.Location = New System.Drawing.Point(76, 4)
        Me.USAlpha.Name = "USAlpha"
        Me.USAlpha.NonAutoSize = New System.Drawing.Size(102, 22)
        Me.USAlpha.ScrollBarInfo.Enabled = True
        Me.USAlpha.ScrollBarInfo.Maximum = 249
        Me.USAlpha.ScrollBarInfo.Minimum = 1
        ScrollBarLook3.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.BothAtLeftTop
        Me.USAlpha.ScrollBarInfo.ScrollBarLook = ScrollBarLook3
        Me.USAlpha.ScrollBarInfo.Value = 1
        Me.USAlpha.Size = New System.Drawing.Size(154, 20)
        Me.USAlpha.TabIndex = 41
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(2, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 20)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "Průhlednost :"
        Me.Label5.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'LblStupne3
        '
        Me.LblStupne3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblStupne3.Location = New System.Drawing.Point(178, 44)
        Me.LblStupne3.Name = "LblStupne3"
        Me.LblStupne3.Size = New System.Drawing.Size(38, 20)
        Me.LblStupne3.TabIndex = 40
        Me.LblStupne3.Text = "---"
        Me.LblStupne3.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'LblStupne2
        '
        Me.LblStupne2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblStupne2.Location = New System.Drawing.Point(178, 26)
        Me.LblStupne2.Name = "LblStupne2"
        Me.LblStupne2.Size = New System.Drawing.Size(38, 16)
        Me.LblStupne2.TabIndex = 39
        Me.LblStupne2.Text = "---"
        Me.LblStupne2.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'LblStupne1
        '
        Me.LblStupne1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblStupne1.Location = New System.Drawing.Point(178, 4)
        Me.LblStupne1.Name = "LblStupne1"
        Me.LblStupne1.Size = New System.Drawing.Size(38, 20)
        Me.LblStupne1.TabIndex = 38
        Me.LblStupne1.Text = "---"
        Me.LblStupne1.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'SB3
        '
        Me.SB3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SB3.Location = New System.Drawing.Point(64, 44)
        Me.SB3.Name = "SB3"
        Me.SB3.NonAutoSize = New System.Drawing.Size(102, 22)
        Me.SB3.ScrollBarInfo.Enabled = True
        Me.SB3.ScrollBarInfo.Maximum = 180
        ScrollBarLook4.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.BothAtLeftTop
        Me.SB3.ScrollBarInfo.ScrollBarLook = ScrollBarLook4
        Me.SB3.Size = New System.Drawing.Size(112, 20)
        Me.SB3.TabIndex = 36
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(2, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 18)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "Rotace Z :"
        Me.Label4.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'SB2
        '
        Me.SB2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SB2.Location = New System.Drawing.Point(64, 24)
        Me.SB2.Name = "SB2"
        Me.SB2.NonAutoSize = New System.Drawing.Size(102, 22)
        Me.SB2.ScrollBarInfo.Enabled = True
        Me.SB2.ScrollBarInfo.Maximum = 180
        ScrollBarLook5.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.BothAtLeftTop
        Me.SB2.ScrollBarInfo.ScrollBarLook = ScrollBarLook5
        Me.SB2.Size = New System.Drawing.Size(112, 20)
        Me.SB2.TabIndex = 34
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(2, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 18)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Rotace Y :"
        Me.Label3.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'SB1
        '
        Me.SB1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SB1.Location = New System.Drawing.Point(64, 4)
        Me.SB1.Name = "SB1"
        Me.SB1.NonAutoSize = New System.Drawing.Size(102, 22)
        Me.SB1.ScrollBarInfo.Enabled = True
        Me.SB1.ScrollBarInfo.Maximum = 180
        ScrollBarLook6.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.BothAtLeftTop
        Me.SB1.ScrollBarInfo.ScrollBarLook = ScrollBarLook6
        Me.SB1.Size = New System.Drawing.Size(112, 20)
        Me.SB1.TabIndex = 32
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(2, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 20)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Rotace X :"
        Me.Label2.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'UltraDockManager1
        '
        DockAreaPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit
        DockAreaPane1.DockedBefore = New System.Guid("699878ec-518b-457c-bd6c-4741a939baa4")
        DockableControlPane1.Control = Me.GrdUpr
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(0, 330, 710, 134)
        DockableControlPane1.Size = New System.Drawing.Size(515, 141)
        DockableControlPane1.Text = "Data grafu"
        DockableControlPane2.Control = Me.LstColumns
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(266, 270, 54, 42)
        DockableControlPane2.Size = New System.Drawing.Size(189, 141)
        DockableControlPane2.Text = "Sloupce grafu"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableControlPane2})
        DockAreaPane1.Size = New System.Drawing.Size(710, 141)
        DockAreaPane2.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit
        DockableControlPane3.Control = Me.pn_Nastaveni
        DockableControlPane3.OriginalControlBounds = New System.Drawing.Rectangle(264, 262, 212, 122)
        DockableControlPane3.Size = New System.Drawing.Size(245, 87)
        DockableControlPane3.Text = "Nastavení grafu"
        DockableControlPane4.Control = Me.Panel1
        DockableControlPane4.OriginalControlBounds = New System.Drawing.Rectangle(306, 260, 104, 54)
        DockableControlPane4.Size = New System.Drawing.Size(219, 87)
        DockableControlPane4.Text = "3D rotace"
        DockableControlPane5.Control = Me.Panel2
        DockableControlPane5.OriginalControlBounds = New System.Drawing.Rectangle(0, 92, 710, 72)
        DockableControlPane5.Size = New System.Drawing.Size(235, 87)
        DockableControlPane5.Text = "Zoom a průhlednost"
        DockAreaPane2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane3, DockableControlPane4, DockableControlPane5})
        DockAreaPane2.Size = New System.Drawing.Size(710, 87)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1, DockAreaPane2})
        Me.UltraDockManager1.HostControl = Me
        '
        '_Synaptic_GrafyUnpinnedTabAreaLeft
        '
        Me._Synaptic_GrafyUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._Synaptic_GrafyUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_GrafyUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_GrafyUnpinnedTabAreaLeft.Name = "_Synaptic_GrafyUnpinnedTabAreaLeft"
        Me._Synaptic_GrafyUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._Synaptic_GrafyUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 464)
        Me._Synaptic_GrafyUnpinnedTabAreaLeft.TabIndex = 36
        '
        '_Synaptic_GrafyUnpinnedTabAreaRight
        '
        Me._Synaptic_GrafyUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._Synaptic_GrafyUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_GrafyUnpinnedTabAreaRight.Location = New System.Drawing.Point(710, 0)
        Me._Synaptic_GrafyUnpinnedTabAreaRight.Name = "_Synaptic_GrafyUnpinnedTabAreaRight"
        Me._Synaptic_GrafyUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._Synaptic_GrafyUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 464)
        Me._Synaptic_GrafyUnpinnedTabAreaRight.TabIndex = 37
        '
        '_Synaptic_GrafyUnpinnedTabAreaTop
        '
        Me._Synaptic_GrafyUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._Synaptic_GrafyUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_GrafyUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_GrafyUnpinnedTabAreaTop.Name = "_Synaptic_GrafyUnpinnedTabAreaTop"
        Me._Synaptic_GrafyUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._Synaptic_GrafyUnpinnedTabAreaTop.Size = New System.Drawing.Size(710, 0)
        Me._Synaptic_GrafyUnpinnedTabAreaTop.TabIndex = 38
        '
        '_Synaptic_GrafyUnpinnedTabAreaBottom
        '
        Me._Synaptic_GrafyUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._Synaptic_GrafyUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_GrafyUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 464)
        Me._Synaptic_GrafyUnpinnedTabAreaBottom.Name = "_Synaptic_GrafyUnpinnedTabAreaBottom"
        Me._Synaptic_GrafyUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._Synaptic_GrafyUnpinnedTabAreaBottom.Size = New System.Drawing.Size(710, 0)
        Me._Synaptic_GrafyUnpinnedTabAreaBottom.TabIndex = 39
        '
        '_Synaptic_GrafyAutoHideControl
        '
        Me._Synaptic_GrafyAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_GrafyAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_GrafyAutoHideControl.Name = "_Synaptic_GrafyAutoHideControl"
        Me._Synaptic_GrafyAutoHideControl.Owner = Me.UltraDockManager1
        Me._Synaptic_GrafyAutoHideControl.TabIndex = 40
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 318)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.UltraDockManager1
        Me.WindowDockingArea1.Size = New System.Drawing.Size(710, 146)
        Me.WindowDockingArea1.TabIndex = 41
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.GrdUpr)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 5)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(516, 141)
        Me.DockableWindow1.TabIndex = 0
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.LstColumns)
        Me.DockableWindow2.Location = New System.Drawing.Point(521, 5)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.UltraDockManager1
        Me.DockableWindow2.Size = New System.Drawing.Size(189, 141)
        Me.DockableWindow2.TabIndex = 0
        '
        'pn_Nastaveni
        '
        Me.pn_Nastaveni.BackColor = System.Drawing.Color.White
        Me.pn_Nastaveni.Controls.Add(Me.UltraColorPicker2)
        Me.pn_Nastaveni.Controls.Add(Me.UltraColorPicker1)
        Me.pn_Nastaveni.Controls.Add(Me.Label9)
        Me.pn_Nastaveni.Controls.Add(Me.Label8)
        Me.pn_Nastaveni.Controls.Add(Me.Label1)
        Me.pn_Nastaveni.Controls.Add(Me.CboChartType)
        Me.pn_Nastaveni.Controls.Add(Me.CboBarvy)
        Me.pn_Nastaveni.Controls.Add(Me.Label7)
        Me.pn_Nastaveni.Location = New System.Drawing.Point(0, 18)
        Me.pn_Nastaveni.Name = "pn_Nastaveni"
        Me.pn_Nastaveni.Size = New System.Drawing.Size(246, 69)
        Me.pn_Nastaveni.TabIndex = 42
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow3)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow4)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow5)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Top
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WindowDockingArea2.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.UltraDockManager1
        Me.WindowDockingArea2.Size = New System.Drawing.Size(710, 92)
        Me.WindowDockingArea2.TabIndex = 43
        '
        'DockableWindow3
        '
        Me.DockableWindow3.Controls.Add(Me.pn_Nastaveni)
        Me.DockableWindow3.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow3.Name = "DockableWindow3"
        Me.DockableWindow3.Owner = Me.UltraDockManager1
        Me.DockableWindow3.Size = New System.Drawing.Size(246, 87)
        Me.DockableWindow3.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(2, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 18)
        Me.Label8.TabIndex = 48
        Me.Label8.Text = "Barva 1 :"
        Me.Label8.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.Location = New System.Drawing.Point(126, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 18)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "Barva 2 :"
        Me.Label9.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        '
        'UltraColorPicker1
        '
        Me.UltraColorPicker1.Location = New System.Drawing.Point(92, 46)
        Me.UltraColorPicker1.Name = "UltraColorPicker1"
        Me.UltraColorPicker1.Size = New System.Drawing.Size(48, 21)
        Me.UltraColorPicker1.TabIndex = 50
        Me.UltraColorPicker1.Text = "Control"
        '
        'UltraColorPicker2
        '
        Me.UltraColorPicker2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraColorPicker2.Location = New System.Drawing.Point(194, 46)
        Me.UltraColorPicker2.Name = "UltraColorPicker2"
        Me.UltraColorPicker2.Size = New System.Drawing.Size(48, 21)
        Me.UltraColorPicker2.TabIndex = 51
        Me.UltraColorPicker2.Text = "Control"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.LblStupne3)
        Me.Panel1.Controls.Add(Me.LblStupne2)
        Me.Panel1.Controls.Add(Me.LblStupne1)
        Me.Panel1.Controls.Add(Me.SB3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.SB2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.SB1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(0, 18)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(219, 69)
        Me.Panel1.TabIndex = 44
        '
        'DockableWindow4
        '
        Me.DockableWindow4.Controls.Add(Me.Panel1)
        Me.DockableWindow4.Location = New System.Drawing.Point(251, 0)
        Me.DockableWindow4.Name = "DockableWindow4"
        Me.DockableWindow4.Owner = Me.UltraDockManager1
        Me.DockableWindow4.Size = New System.Drawing.Size(219, 87)
        Me.DockableWindow4.TabIndex = 0
        '
        'DockableWindow5
        '
        Me.DockableWindow5.Controls.Add(Me.Panel2)
        Me.DockableWindow5.Location = New System.Drawing.Point(475, 0)
        Me.DockableWindow5.Name = "DockableWindow5"
        Me.DockableWindow5.Owner = Me.UltraDockManager1
        Me.DockableWindow5.Size = New System.Drawing.Size(235, 87)
        Me.DockableWindow5.TabIndex = 0
        '
        'Synaptic_Grafy
        '
        Me.Controls.Add(Me.pn_Progress)
        Me.Controls.Add(Me.UC)
        Me.Controls.Add(Me.GrdOrig)
        Me.Controls.Add(Me._Synaptic_GrafyAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._Synaptic_GrafyUnpinnedTabAreaTop)
        Me.Controls.Add(Me._Synaptic_GrafyUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._Synaptic_GrafyUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._Synaptic_GrafyUnpinnedTabAreaRight)
        Me.Name = "Synaptic_Grafy"
        Me.Size = New System.Drawing.Size(710, 464)
        CType(Me.GrdUpr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pn_Progress.ResumeLayout(False)
        CType(Me.UC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdOrig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboChartType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.CboBarvy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.pn_Nastaveni.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.DockableWindow3.ResumeLayout(False)
        CType(Me.UltraColorPicker1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraColorPicker2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.DockableWindow4.ResumeLayout(False)
        Me.DockableWindow5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pn_Progress As System.Windows.Forms.Panel
    Friend WithEvents LblProgress As Ixleza.Controls.ILabel
    Friend WithEvents PG1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents UC As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents GrdOrig As Core.IxleZaGrid
    Friend WithEvents BtnData As Ixleza.Controls.IStandardButton
    Friend WithEvents CboChartType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents GrdUpr As Core.IxleZaGrid
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents SB3 As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents SB2 As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents SB1 As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents LblStupne1 As Ixleza.Controls.ILabel
    Friend WithEvents LblStupne2 As Ixleza.Controls.ILabel
    Friend WithEvents LblStupne3 As Ixleza.Controls.ILabel
    Friend WithEvents USAlpha As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents USZoom As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents BtnPrint As Ixleza.Controls.IStandardButton
    Friend WithEvents CboBarvy As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _Synaptic_GrafyUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_GrafyUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_GrafyUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_GrafyUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_GrafyAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents LstColumns As System.Windows.Forms.ListView
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents pn_Nastaveni As System.Windows.Forms.Panel
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraColorPicker1 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents UltraColorPicker2 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DockableWindow4 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow5 As Infragistics.Win.UltraWinDock.DockableWindow
End Class
