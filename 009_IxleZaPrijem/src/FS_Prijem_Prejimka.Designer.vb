Partial Class FS_Prijem_Prejimka
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FS_Prijem_Prejimka))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Doklad")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetOk")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Reset")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("BarCodeCheckIn")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Reset")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetOk")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.mn_Add_Zbozi = New System.Windows.Forms.MenuItem()
        Me.mn_Add = New System.Windows.Forms.MenuItem()
        Me.mn_Add_Sluzba = New System.Windows.Forms.MenuItem()
        Me.mn_Add_Majetek = New System.Windows.Forms.MenuItem()
        Me.mn_Add_Reklamace = New System.Windows.Forms.MenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Img_Green = New System.Windows.Forms.PictureBox()
        Me.img_Gray = New System.Windows.Forms.PictureBox()
        Me.img_Blue = New System.Windows.Forms.PictureBox()
        Me.Img_Red = New System.Windows.Forms.PictureBox()
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.AxFindBar1 = New Core.AXFindBar()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Img_Green, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Gray, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Blue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Img_Red, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mn_PopUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Appearance = Appearance1
        UltraGridBand1.ColHeaderLines = 2
        UltraGridBand1.Override.DefaultRowHeight = 10
        UltraGridBand1.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutColMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.Grd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.WindowsVista
        Me.Grd.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.BorderStyleTemplateAddRow = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.Grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
        Me.Grd.DisplayLayout.Override.CellPadding = 0
        Me.Grd.DisplayLayout.Override.CellSpacing = 0
        Me.Grd.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.VisibleRows
        Appearance2.BackColor = System.Drawing.Color.Gainsboro
        Appearance2.BorderColor = System.Drawing.Color.Gainsboro
        Appearance2.BorderColor2 = System.Drawing.Color.Transparent
        Appearance2.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.FontData.ItalicAsString = "False"
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.HeaderAppearance = Appearance2
        Me.Grd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        Appearance3.BackColor = System.Drawing.Color.Azure
        Appearance3.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance3.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance3.BorderColor2 = System.Drawing.Color.Transparent
        Appearance3.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BorderColor = System.Drawing.Color.White
        Appearance4.BorderColor2 = System.Drawing.Color.Transparent
        Appearance4.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.RowAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.Grd.DisplayLayout.Override.RowSelectorAppearance = Appearance5
        Me.Grd.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.Standard
        Me.Grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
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
        Appearance7.BackColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.Override.SummaryFooterAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Override.SummaryValueAppearance = Appearance9
        Me.Grd.DisplayLayout.PriorityScrolling = True
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 26)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(810, 464)
        Me.Grd.TabIndex = 245
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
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
        Me.GroupBox1.TabIndex = 246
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
        '_Prijem_Prejimka_Toolbars_Dock_Area_Left
        '
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(229, 229, 215)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.Name = "_Prijem_Prejimka_Toolbars_Dock_Area_Left"
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 508)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Prijem_Prejimka_Toolbars_Dock_Area_Right
        '
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(229, 229, 215)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(810, 0)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.Name = "_Prijem_Prejimka_Toolbars_Dock_Area_Right"
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 508)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Prijem_Prejimka_Toolbars_Dock_Area_Top
        '
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(229, 229, 215)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.Name = "_Prijem_Prejimka_Toolbars_Dock_Area_Top"
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(810, 0)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Prijem_Prejimka_Toolbars_Dock_Area_Bottom
        '
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(229, 229, 215)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 508)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.Name = "_Prijem_Prejimka_Toolbars_Dock_Area_Bottom"
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(810, 28)
        Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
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
        Me.AxFindBar1.FilterValueFrom = 0.0R
        Me.AxFindBar1.FilterValueTo = 0.0R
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
        Me.AxFindBar1.Size = New System.Drawing.Size(810, 26)
        Me.AxFindBar1.SwitchDateButtonVisible = False
        Me.AxFindBar1.TabIndex = 252
        Me.AxFindBar1.TOPValue = Core.AXFindBar.TopSelectEnum.Top5000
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
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 490)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.AxGridInfo1.Size = New System.Drawing.Size(810, 18)
        Me.AxGridInfo1.TabIndex = 251
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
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
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, PopupMenuTool1})
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool6.SharedPropsInternal.Caption = "Načíst z dokladu"
        ButtonTool6.SharedPropsInternal.Tag = "<LS:350#>"
        Appearance10.Image = My.Resources._New
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        ButtonTool7.SharedPropsInternal.Caption = "Nová"
        ButtonTool7.SharedPropsInternal.Tag = "<LS:351#>"
        Appearance11.Image = My.Resources.Edit
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        ButtonTool8.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool8.SharedPropsInternal.Tag = "<LS:352#>"
        Appearance12.Image = My.Resources.Delete
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        ButtonTool9.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool9.SharedPropsInternal.Tag = "<LS:353#>"
        Appearance13.Image = My.Resources.Printer_16
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        ButtonTool10.SharedPropsInternal.Caption = "Tisk"
        ButtonTool10.SharedPropsInternal.Tag = "<LS:354#>"
        Appearance14.Image = My.Resources.Save_Move_Up
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool11.SharedPropsInternal.Caption = "Export"
        ButtonTool11.SharedPropsInternal.Tag = "<LS:355#>"
        PopupMenuTool2.SharedPropsInternal.Caption = "mn_PopUp"
        PopupMenuTool2.SharedPropsInternal.Visible = False
        ButtonTool12.InstanceProps.IsFirstInGroup = True
        ButtonTool13.InstanceProps.IsFirstInGroup = True
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        ButtonTool17.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18})
        ButtonTool19.SharedPropsInternal.Caption = "Přejímka pomocí čárových kódů"
        ButtonTool19.SharedPropsInternal.Tag = "<LS:356#>"
        Appearance15.Image = My.Resources.Tool_16
        ButtonTool20.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        ButtonTool20.SharedPropsInternal.Caption = "Nastavit : Dodáno = 0 (všechny položky)"
        ButtonTool20.SharedPropsInternal.Tag = "<LS:357#>"
        Appearance16.Image = My.Resources.Tool_16
        ButtonTool21.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        ButtonTool21.SharedPropsInternal.Caption = "Nastavit : V pořádku (vybrané položky)"
        ButtonTool21.SharedPropsInternal.Tag = "<LS:358#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, PopupMenuTool2, ButtonTool19, ButtonTool20, ButtonTool21})
        '
        'FS_Prijem_Prejimka
        '
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.AxGridInfo1)
        Me.Controls.Add(Me.AxFindBar1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me._Prijem_Prejimka_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Prijem_Prejimka_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Prijem_Prejimka_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Prijem_Prejimka_Toolbars_Dock_Area_Top)
        Me.Name = "FS_Prijem_Prejimka"
        Me.Size = New System.Drawing.Size(810, 536)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Img_Green, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_Gray, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_Blue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Img_Red, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents mn_Add_Zbozi As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Add As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Add_Sluzba As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Add_Majetek As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Add_Reklamace As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Img_Green As System.Windows.Forms.PictureBox
    Friend WithEvents img_Gray As System.Windows.Forms.PictureBox
    Friend WithEvents img_Blue As System.Windows.Forms.PictureBox
    Friend WithEvents Img_Red As System.Windows.Forms.PictureBox
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Prijem_Prejimka_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Prijem_Prejimka_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Prijem_Prejimka_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Prijem_Prejimka_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents AxFindBar1 As Core.AXFindBar
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
End Class
