Partial Class Prijem_Chyby
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents mn_Add_Majetek As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Add_Reklamace As System.Windows.Forms.MenuItem
    Friend WithEvents ImgFolders As System.Windows.Forms.ImageList
    Friend WithEvents mn_Add_Sluzba As System.Windows.Forms.MenuItem
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Prijem_Prejimka_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Prijem_Prejimka_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Prijem_Prejimka_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Prijem_Prejimka_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents mn_Add_Zbozi As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Add As System.Windows.Forms.MenuItem
    Friend WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Img_Green As System.Windows.Forms.PictureBox
    Friend WithEvents img_Gray As System.Windows.Forms.PictureBox
    Friend WithEvents img_Blue As System.Windows.Forms.PictureBox
    Friend WithEvents Img_Red As System.Windows.Forms.PictureBox
    Friend WithEvents IxlezaCaptionSublist1 As Core.IxlezaCaptionSublist
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prevod")
        Dim PrintTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Export_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ProevodTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prevod")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Prijem_Chyby))
        Me.mn_Add_Majetek = New System.Windows.Forms.MenuItem
        Me.mn_Add_Reklamace = New System.Windows.Forms.MenuItem
        Me.ImgFolders = New System.Windows.Forms.ImageList(Me.components)
        Me.mn_Add_Sluzba = New System.Windows.Forms.MenuItem
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.mn_Add_Zbozi = New System.Windows.Forms.MenuItem
        Me.mn_Add = New System.Windows.Forms.MenuItem
        Me.Grd = New Core.IxleZaGrid
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Img_Green = New System.Windows.Forms.PictureBox
        Me.img_Gray = New System.Windows.Forms.PictureBox
        Me.img_Blue = New System.Windows.Forms.PictureBox
        Me.Img_Red = New System.Windows.Forms.PictureBox
        Me.AxGridInfo1 = New Core.AXGridInfo
        Me.IxlezaCaptionSublist1 = New Core.IxlezaCaptionSublist
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Img_Green, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Gray, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Blue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Img_Red, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'mn_Add_Sluzba
        '
        Me.mn_Add_Sluzba.Index = 1
        Me.mn_Add_Sluzba.Text = "Služba"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.NotPresent
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance10.Image = My.Resources.Resources.Printer_16
        PrintTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        PrintTool1.SharedPropsInternal.Caption = "Tisk"
        PrintTool1.SharedPropsInternal.Tag = "<LS:597#>"
        Appearance5.Image = My.Resources.Resources.Export
        Export_Tool.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        Export_Tool.SharedPropsInternal.Caption = "Export"
        Export_Tool.SharedPropsInternal.Tag = "<LS:598#>"
        ProevodTool.SharedPropsInternal.Caption = "Převod na jiný sklad"
        ProevodTool.SharedPropsInternal.Tag = "<LS:599#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PrintTool1, Export_Tool, ProevodTool})
        '
        '_Prijem_Prejimka_Toolbars_Dock_Area_Top
        '
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.Name = "_Prijem_Prejimka_Toolbars_Dock_Area_Top"
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(784, 0)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Prijem_Prejimka_Toolbars_Dock_Area_Bottom
        '
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 472)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.Name = "_Prijem_Prejimka_Toolbars_Dock_Area_Bottom"
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(784, 28)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Prijem_Prejimka_Toolbars_Dock_Area_Left
        '
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.Name = "_Prijem_Prejimka_Toolbars_Dock_Area_Left"
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 472)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Prijem_Prejimka_Toolbars_Dock_Area_Right
        '
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(784, 0)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.Name = "_Prijem_Prejimka_Toolbars_Dock_Area_Right"
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 472)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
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
        'Grd
        '
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Appearance = Appearance12
        Band0.ColHeaderLines = 2
        Band0.Override.DefaultRowHeight = 10
        Band0.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.Grd.DisplayLayout.BandsSerializer.Add(Band0)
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
        Me.Grd.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.Grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grd.DisplayLayout.Override.CellPadding = 0
        Me.Grd.DisplayLayout.Override.CellSpacing = 0
        Me.Grd.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.VisibleRows
        Appearance3.BackColor = System.Drawing.Color.Gainsboro
        Appearance3.BorderColor = System.Drawing.Color.Gainsboro
        Appearance3.BorderColor2 = System.Drawing.Color.Transparent
        Appearance3.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.FontData.ItalicAsString = "False"
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.HeaderAppearance = Appearance3
        Me.Grd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        Appearance1.BackColor = System.Drawing.Color.Azure
        Appearance1.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance1.BorderColor2 = System.Drawing.Color.Transparent
        Appearance1.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance1
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BorderColor = System.Drawing.Color.White
        Appearance4.BorderColor2 = System.Drawing.Color.Transparent
        Appearance4.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.RowAppearance = Appearance4
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.Grd.DisplayLayout.Override.RowSelectorAppearance = Appearance2
        Me.Grd.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.Standard
        Me.Grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance6.BackColor = System.Drawing.Color.LightCyan
        Appearance6.BackColor2 = System.Drawing.Color.LightBlue
        Appearance6.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance6.BorderColor2 = System.Drawing.Color.White
        Appearance6.BorderColor3DBase = System.Drawing.Color.White
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.SelectedRowAppearance = Appearance6
        Me.Grd.DisplayLayout.PriorityScrolling = True
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 30)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(784, 424)
        Me.Grd.TabIndex = 257
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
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
        Me.GroupBox1.TabIndex = 258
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
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 454)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.AxGridInfo1.Size = New System.Drawing.Size(784, 18)
        Me.AxGridInfo1.TabIndex = 259
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'IxlezaCaptionSublist1
        '
        Me.IxlezaCaptionSublist1.AutoSearch = False
        Me.IxlezaCaptionSublist1.DefaultSearchMode = Core.Enums.MetodaHledani.rngAllWordsFromBegin
        Me.IxlezaCaptionSublist1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionSublist1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaptionSublist1.Name = "IxlezaCaptionSublist1"
        Me.IxlezaCaptionSublist1.NavigatedGrid = Nothing
        Me.IxlezaCaptionSublist1.SearchText = ""
        Me.IxlezaCaptionSublist1.Size = New System.Drawing.Size(784, 30)
        Me.IxlezaCaptionSublist1.TabIndex = 265
        Me.IxlezaCaptionSublist1.ViewGridLayout = True
        Me.IxlezaCaptionSublist1.ViewSearch = True
        Me.IxlezaCaptionSublist1.ViewSearchOptions = True
        '
        'Prijem_Chyby
        '
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.AxGridInfo1)
        Me.Controls.Add(Me.IxlezaCaptionSublist1)
        Me.Controls.Add(Me._Prijem_Prejimka_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Prijem_Prejimka_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Prijem_Prejimka_Toolbars_Dock_Area_Top)
        Me.Name = "Prijem_Chyby"
        Me.Size = New System.Drawing.Size(784, 500)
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
