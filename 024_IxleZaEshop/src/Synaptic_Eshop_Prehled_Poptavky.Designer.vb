<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Eshop_Prehled_Poptavky
    Inherits System.Windows.Forms.UserControl

    'UserControl1 reference overides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents img_Info As System.Windows.Forms.PictureBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents AxFindBar1 As Core.AXFindBar
    Friend WithEvents ImgZamek As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Synaptic_Eshop_Prehled_Poptavky))
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Ultratoolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PK")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AK")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PK")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AK")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.img_Info = New System.Windows.Forms.PictureBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.AxFindBar1 = New Core.AXFindBar()
        Me.ImgZamek = New System.Windows.Forms.PictureBox()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.GroupBox1.SuspendLayout()
        CType(Me.img_Info, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgZamek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.img_Info)
        Me.GroupBox1.Location = New System.Drawing.Point(210, 226)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(130, 78)
        Me.GroupBox1.TabIndex = 260
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'img_Info
        '
        Me.img_Info.Image = CType(resources.GetObject("img_Info.Image"), System.Drawing.Image)
        Me.img_Info.Location = New System.Drawing.Point(14, 28)
        Me.img_Info.Name = "img_Info"
        Me.img_Info.Size = New System.Drawing.Size(32, 24)
        Me.img_Info.TabIndex = 0
        Me.img_Info.TabStop = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Soubory Excel (*.xls)|*.xls"
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 396)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(630, 18)
        Me.AxGridInfo1.TabIndex = 261
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = True
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'Grd
        '
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Appearance114.BackColor = System.Drawing.Color.White
        Appearance114.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Appearance = Appearance114
        UltraGridBand1.Override.DefaultRowHeight = 10
        UltraGridBand1.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        UltraGridBand1.SummaryFooterCaption = ""
        Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.GroupByBox.ButtonConnectorColor = System.Drawing.Color.LightGray
        Me.Grd.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Horizontal
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.Horizontal
        Me.Grd.DisplayLayout.Override.AllowRowLayoutColMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.Horizontal
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Horizontal
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.Horizontal
        Me.Grd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Grd.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.Grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        Me.Grd.DisplayLayout.Override.CellPadding = 0
        Me.Grd.DisplayLayout.Override.CellSpacing = 0
        Me.Grd.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.VisibleRows
        Appearance40.BackColor = System.Drawing.Color.Gainsboro
        Appearance40.BorderColor = System.Drawing.Color.Gainsboro
        Appearance40.BorderColor2 = System.Drawing.Color.Transparent
        Appearance40.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance40.FontData.BoldAsString = "True"
        Appearance40.FontData.ItalicAsString = "False"
        Appearance40.FontData.Name = "Tahoma"
        Appearance40.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.HeaderAppearance = Appearance40
        Me.Grd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        Appearance41.BackColor = System.Drawing.Color.Azure
        Appearance41.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance41.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTopDownWithLightCenter
        Appearance41.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance41.BorderColor2 = System.Drawing.Color.Transparent
        Appearance41.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.Color.White
        Appearance42.BorderColor = System.Drawing.Color.White
        Appearance42.BorderColor2 = System.Drawing.Color.Transparent
        Appearance42.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.RowAppearance = Appearance42
        Appearance43.BackColor = System.Drawing.Color.White
        Appearance43.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.Grd.DisplayLayout.Override.RowSelectorAppearance = Appearance43
        Me.Grd.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.Standard
        Me.Grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance44.BackColor = System.Drawing.Color.LightCyan
        Appearance44.BackColor2 = System.Drawing.Color.LightBlue
        Appearance44.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTopDownWithLightCenter
        Appearance44.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance44.BorderColor2 = System.Drawing.Color.White
        Appearance44.BorderColor3DBase = System.Drawing.Color.White
        Appearance44.FontData.Name = "Tahoma"
        Appearance44.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.SelectedRowAppearance = Appearance44
        Me.Grd.DisplayLayout.PriorityScrolling = True
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 26)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(630, 370)
        Me.Grd.TabIndex = 259
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        '
        'AxFindBar1
        '
        Me.AxFindBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.AxFindBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxFindBar1.DockControl = Nothing
        Me.AxFindBar1.FilterDate = True
        Me.AxFindBar1.FilterDateCheckVisible = True
        Me.AxFindBar1.FilterDateFrom = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateTo = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateVisible = True
        Me.AxFindBar1.FilterValue = False
        Me.AxFindBar1.FilterValueFrom = 0
        Me.AxFindBar1.FilterValueTo = 0
        Me.AxFindBar1.FilterValueVisible = False
        Me.AxFindBar1.FindButtonCaption = "Hledani"
        Me.AxFindBar1.FindButtonVisible = True
        Me.AxFindBar1.FindedText = ""
        Me.AxFindBar1.FindVisible = True
        Me.AxFindBar1.Grid = Nothing
        Me.AxFindBar1.GridDesignerVisible = True
        Me.AxFindBar1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.AxFindBar1.HiddenColumns = ""
        Me.AxFindBar1.Location = New System.Drawing.Point(0, 0)
        Me.AxFindBar1.Name = "AxFindBar1"
        Me.AxFindBar1.Size = New System.Drawing.Size(630, 26)
        Me.AxFindBar1.SwitchDateButtonVisible = False
        Me.AxFindBar1.TabIndex = 262
        Me.AxFindBar1.TOPValue = Core.AXFindBar.TopSelectEnum.TOP5000
        Me.AxFindBar1.UCTCtvrtleti = 1
        Me.AxFindBar1.UCTCtvrtletiChecked = False
        Me.AxFindBar1.UCTCtvrtletiCheckVisible = False
        Me.AxFindBar1.UCTCtvrtletiVisible = False
        Me.AxFindBar1.UCTDatum = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.UCTDatumVisible = False
        Me.AxFindBar1.UCTMesic = 8
        Me.AxFindBar1.UCTMesicChecked = False
        Me.AxFindBar1.UCTMesicCheckVisible = False
        Me.AxFindBar1.UCTMesicVisible = False
        Me.AxFindBar1.UCTRok = 2007
        Me.AxFindBar1.UCTRokChecked = False
        Me.AxFindBar1.UCTRokCheckVisible = False
        Me.AxFindBar1.UCTRokVisible = False
        Me.AxFindBar1.ViewTOPSelect = False
        '
        'ImgZamek
        '
        Me.ImgZamek.Image = CType(resources.GetObject("ImgZamek.Image"), System.Drawing.Image)
        Me.ImgZamek.Location = New System.Drawing.Point(397, 246)
        Me.ImgZamek.Name = "ImgZamek"
        Me.ImgZamek.Size = New System.Drawing.Size(78, 30)
        Me.ImgZamek.TabIndex = 263
        Me.ImgZamek.TabStop = False
        Me.ImgZamek.Visible = False
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        Ultratoolbar2.DockedColumn = 0
        Ultratoolbar2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Ultratoolbar2.DockedRow = 0
        Ultratoolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool30, ButtonTool31, ButtonTool32})
        Ultratoolbar2.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Ultratoolbar2})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.WhenToolbarIsFloating
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance31.Image = Global.IxleZa.Eshop.My.Resources.Resources.Zastupce
        ButtonTool33.SharedProps.AppearancesSmall.Appearance = Appearance31
        ButtonTool33.SharedProps.Caption = "Produktová karta"
        Appearance33.Image = Global.IxleZa.Eshop.My.Resources.Resources.Export
        ButtonTool34.SharedProps.AppearancesSmall.Appearance = Appearance33
        ButtonTool34.SharedProps.Caption = "Export"
        Appearance35.Image = Global.IxleZa.Eshop.My.Resources.Resources.Zastupce
        ButtonTool35.SharedProps.AppearancesSmall.Appearance = Appearance35
        ButtonTool35.SharedProps.Caption = "Adresní karta"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool33, ButtonTool34, ButtonTool35})
        '
        '_Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Top
        '
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Top.Name = "_Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Top"
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(630, 0)
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Bottom
        '
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 414)
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Bottom.Name = "_Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Bottom"
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(630, 28)
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Left
        '
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Left.Name = "_Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Left"
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 414)
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Right
        '
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(630, 0)
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Right.Name = "_Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Right"
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 414)
        Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Synaptic_Eshop_Prehled_Poptavky
        '
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.AxFindBar1)
        Me.Controls.Add(Me.ImgZamek)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.AxGridInfo1)
        Me.Controls.Add(Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Synaptic_Eshop_Prehled_Navstevy_Toolbars_Dock_Area_Bottom)
        Me.Name = "Synaptic_Eshop_Prehled_Poptavky"
        Me.Size = New System.Drawing.Size(630, 442)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.img_Info, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgZamek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
