<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Prijem_Chyby_Seskupeni
   Inherits System.Windows.Forms.UserControl

    'UserControl reimplements Dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents mn_Add_Zbozi As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Add As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Add_Sluzba As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Add_Majetek As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Add_Reklamace As System.Windows.Forms.MenuItem


    Friend WithEvents AxFindBar1 As Core.AXFindBar
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Prijem_Prejimka_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Prijem_Prejimka_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Prijem_Prejimka_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Prijem_Prejimka_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Img_Green As System.Windows.Forms.PictureBox
    Friend WithEvents img_Gray As System.Windows.Forms.PictureBox
    Friend WithEvents img_Blue As System.Windows.Forms.PictureBox
    Friend WithEvents Img_Red As System.Windows.Forms.PictureBox
    Friend WithEvents ImgFolders As System.Windows.Forms.ImageList

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Tools_Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim Print As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Export As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim btnPrint As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim _AppearanceSmall_Image_2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnExport As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim _AppearanceSmall_Image_4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim BandX As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Prijem_Chyby_Seskupeni))
        Me.mn_Add_Zbozi = New System.Windows.Forms.MenuItem
        Me.mn_Add = New System.Windows.Forms.MenuItem
        Me.mn_Add_Sluzba = New System.Windows.Forms.MenuItem
        Me.mn_Add_Majetek = New System.Windows.Forms.MenuItem
        Me.mn_Add_Reklamace = New System.Windows.Forms.MenuItem
        Me.AxFindBar1 = New Core.AXFindBar
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.AxGridInfo1 = New Core.AXGridInfo
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Img_Green = New System.Windows.Forms.PictureBox
        Me.img_Gray = New System.Windows.Forms.PictureBox
        Me.img_Blue = New System.Windows.Forms.PictureBox
        Me.Img_Red = New System.Windows.Forms.PictureBox
        Me.ImgFolders = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Img_Green, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Gray, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Blue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Img_Red, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mn_Add_Zbozi
        '
        Me.mn_Add_Zbozi.Index = 0
        Me.mn_Add_Zbozi.Text = "Zboží"
        '
        'mn_Add
        '
        Me.mn_Add.Index = -1
        Me.mn_Add.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mn_Add_Zbozi, Me.mn_Add_Sluzba, Me.mn_Add_Majetek, Me.mn_Add_Reklamace})
        Me.mn_Add.Text = "Nová"
        '
        'mn_Add_Sluzba
        '
        Me.mn_Add_Sluzba.Index = 1
        Me.mn_Add_Sluzba.Text = "Služba"
        '
        'mn_Add_Majetek
        '
        Me.mn_Add_Majetek.Index = 2
        Me.mn_Add_Majetek.Text = "Majetek"
        '
        'mn_Add_Reklamace
        '
        Me.mn_Add_Reklamace.Index = 3
        Me.mn_Add_Reklamace.Text = "Reklamace"
        '
        'AxFindBar1
        '
        Me.AxFindBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.AxFindBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxFindBar1.DockControl = Nothing
        Me.AxFindBar1.FilterDate = False
        Me.AxFindBar1.FilterDateCheckVisible = False
        Me.AxFindBar1.FilterDateFrom = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateTo = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateVisible = False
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
        Me.AxFindBar1.Location = New System.Drawing.Point(0, 25)
        Me.AxFindBar1.Name = "AxFindBar1"
        Me.AxFindBar1.Size = New System.Drawing.Size(762, 26)
        Me.AxFindBar1.SwitchDateButtonVisible = False
        Me.AxFindBar1.TabIndex = 268
        Me.AxFindBar1.TOPValue = Core.AXFindBar.TopSelectEnum.Longint
        Me.AxFindBar1.UCTCtvrtleti = 1
        Me.AxFindBar1.UCTCtvrtletiChecked = False
        Me.AxFindBar1.UCTCtvrtletiCheckVisible = False
        Me.AxFindBar1.UCTCtvrtletiVisible = False
        Me.AxFindBar1.UCTDatum = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.UCTDatumVisible = False
        Me.AxFindBar1.UCTMesic = 10
        Me.AxFindBar1.UCTMesicChecked = False
        Me.AxFindBar1.UCTMesicCheckVisible = False
        Me.AxFindBar1.UCTMesicVisible = False
        Me.AxFindBar1.UCTRok = 2006
        Me.AxFindBar1.UCTRokChecked = False
        Me.AxFindBar1.UCTRokCheckVisible = False
        Me.AxFindBar1.UCTRokVisible = False
        Me.AxFindBar1.ViewTOPSelect = False
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        Tools_Toolbar.DockedColumn = 0
        Tools_Toolbar.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Tools_Toolbar.DockedRow = 0
        Tools_Toolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Print, Export})
        Tools_Toolbar.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Tools_Toolbar})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        _AppearanceSmall_Image_2.Image = Global.IxleZa.Prijem.My.Resources.Resources.Printer_16
        btnPrint.SharedProps.AppearancesSmall.Appearance = _AppearanceSmall_Image_2
        btnPrint.SharedProps.Caption = "Tisk"
        btnPrint.SharedProps.Tag = "<LS:631#>"
        _AppearanceSmall_Image_4.Image = Global.IxleZa.Prijem.My.Resources.Resources.Export
        btnExport.SharedProps.AppearancesSmall.Appearance = _AppearanceSmall_Image_4
        btnExport.SharedProps.Caption = "Export"
        btnExport.SharedProps.Tag = "<LS:632#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnPrint, btnExport})
        '
        '_Prijem_Prejimka_Toolbars_Dock_Area_Top
        '
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.Name = "_Prijem_Prejimka_Toolbars_Dock_Area_Top"
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(762, 25)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Prijem_Prejimka_Toolbars_Dock_Area_Bottom
        '
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 494)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.Name = "_Prijem_Prejimka_Toolbars_Dock_Area_Bottom"
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(762, 28)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Prijem_Prejimka_Toolbars_Dock_Area_Left
        '
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.Name = "_Prijem_Prejimka_Toolbars_Dock_Area_Left"
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 469)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Prijem_Prejimka_Toolbars_Dock_Area_Right
        '
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(762, 25)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.Name = "_Prijem_Prejimka_Toolbars_Dock_Area_Right"
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 469)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Grd
        '
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Appearance = Appearance3
        BandX.ColHeaderLines = 2
        BandX.Override.DefaultRowHeight = 10
        BandX.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.Grd.DisplayLayout.BandsSerializer.Add(BandX)
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutColMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.Grd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.TwoColor
        Me.Grd.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003
        Me.Grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        Me.Grd.DisplayLayout.Override.CellPadding = 0
        Me.Grd.DisplayLayout.Override.CellSpacing = 0
        Me.Grd.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.VisibleRows
        Appearance1.BackColor = System.Drawing.Color.Gainsboro
        Appearance1.BorderColor = System.Drawing.Color.Gainsboro
        Appearance1.BorderColor2 = System.Drawing.Color.Transparent
        Appearance1.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.FontData.ItalicAsString = "False"
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.HeaderAppearance = Appearance1
        Me.Grd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        Appearance4.BackColor = System.Drawing.Color.Azure
        Appearance4.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance4.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance4.BorderColor2 = System.Drawing.Color.Transparent
        Appearance4.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance4
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BorderColor = System.Drawing.Color.White
        Appearance9.BorderColor2 = System.Drawing.Color.Transparent
        Appearance9.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.RowAppearance = Appearance9
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.Grd.DisplayLayout.Override.RowSelectorAppearance = Appearance17
        Me.Grd.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.Standard
        Me.Grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance24.BackColor = System.Drawing.Color.LightCyan
        Appearance24.BackColor2 = System.Drawing.Color.LightBlue
        Appearance24.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance24.BorderColor2 = System.Drawing.Color.White
        Appearance24.BorderColor3DBase = System.Drawing.Color.White
        Appearance24.FontData.Name = "Tahoma"
        Appearance24.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.SelectedRowAppearance = Appearance24
        Me.Grd.DisplayLayout.PriorityScrolling = True
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 51)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(762, 425)
        Me.Grd.TabIndex = 265
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 476)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.AxGridInfo1.Size = New System.Drawing.Size(762, 18)
        Me.AxGridInfo1.TabIndex = 267
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = True
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Img_Green)
        Me.GroupBox1.Controls.Add(Me.img_Gray)
        Me.GroupBox1.Controls.Add(Me.img_Blue)
        Me.GroupBox1.Controls.Add(Me.Img_Red)
        Me.GroupBox1.Location = New System.Drawing.Point(246, 156)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 150)
        Me.GroupBox1.TabIndex = 266
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColorInternal = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(136, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Label1"
        '
        'Img_Green
        '
        Me.Img_Green.Image = CType(resources.GetObject("Img_Green.Image"), System.Drawing.Image)
        Me.Img_Green.Location = New System.Drawing.Point(210, 84)
        Me.Img_Green.Name = "Img_Green"
        Me.Img_Green.Size = New System.Drawing.Size(38, 18)
        Me.Img_Green.TabIndex = 3
        Me.Img_Green.TabStop = False
        '
        'img_Gray
        '
        Me.img_Gray.Image = CType(resources.GetObject("img_Gray.Image"), System.Drawing.Image)
        Me.img_Gray.Location = New System.Drawing.Point(146, 66)
        Me.img_Gray.Name = "img_Gray"
        Me.img_Gray.Size = New System.Drawing.Size(38, 18)
        Me.img_Gray.TabIndex = 2
        Me.img_Gray.TabStop = False
        '
        'img_Blue
        '
        Me.img_Blue.Image = CType(resources.GetObject("img_Blue.Image"), System.Drawing.Image)
        Me.img_Blue.Location = New System.Drawing.Point(118, 112)
        Me.img_Blue.Name = "img_Blue"
        Me.img_Blue.Size = New System.Drawing.Size(38, 18)
        Me.img_Blue.TabIndex = 1
        Me.img_Blue.TabStop = False
        '
        'Img_Red
        '
        Me.Img_Red.Image = CType(resources.GetObject("Img_Red.Image"), System.Drawing.Image)
        Me.Img_Red.Location = New System.Drawing.Point(28, 52)
        Me.Img_Red.Name = "Img_Red"
        Me.Img_Red.Size = New System.Drawing.Size(40, 26)
        Me.Img_Red.TabIndex = 0
        Me.Img_Red.TabStop = False
        '
        'ImgFolders
        '
        Me.ImgFolders.ImageStream = CType(resources.GetObject("ImgFolders.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgFolders.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgFolders.Images.SetKeyName(0, "")
        Me.ImgFolders.Images.SetKeyName(1, "")
        Me.ImgFolders.Images.SetKeyName(2, "")
        Me.ImgFolders.Images.SetKeyName(3, "")
        Me.ImgFolders.Images.SetKeyName(4, "")
        Me.ImgFolders.Images.SetKeyName(5, "")
        Me.ImgFolders.Images.SetKeyName(6, "")
        Me.ImgFolders.Images.SetKeyName(7, "")
        Me.ImgFolders.Images.SetKeyName(8, "")
        Me.ImgFolders.Images.SetKeyName(9, "")
        Me.ImgFolders.Images.SetKeyName(10, "")
        Me.ImgFolders.Images.SetKeyName(11, "")
        Me.ImgFolders.Images.SetKeyName(12, "")
        Me.ImgFolders.Images.SetKeyName(13, "")
        Me.ImgFolders.Images.SetKeyName(14, "")
        Me.ImgFolders.Images.SetKeyName(15, "")
        Me.ImgFolders.Images.SetKeyName(16, "")
        Me.ImgFolders.Images.SetKeyName(17, "")
        Me.ImgFolders.Images.SetKeyName(18, "")
        Me.ImgFolders.Images.SetKeyName(19, "")
        Me.ImgFolders.Images.SetKeyName(20, "")
        Me.ImgFolders.Images.SetKeyName(21, "")
        '
        'Prijem_Chyby_Seskupeni
        '
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.AxGridInfo1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.AxFindBar1)
        Me.Controls.Add(Me._Prijem_Prejimka_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Prijem_Prejimka_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Prijem_Prejimka_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom)
        Me.Name = "Prijem_Chyby_Seskupeni"
        Me.Size = New System.Drawing.Size(762, 522)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Img_Green, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_Gray, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_Blue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Img_Red, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
