<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Uzivatele_Pristupy
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Synaptic_Uzivatele_Pristupy))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Me.ImgZamek = New System.Windows.Forms.PictureBox()
        Me.ImgTool = New System.Windows.Forms.ImageList(Me.components)
        Me.Grd = New Core.IxleZaGrid()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ImgFolders = New System.Windows.Forms.ImageList(Me.components)
        Me.AxFindBar1 = New Core.AXFindBar()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.img_Info = New System.Windows.Forms.PictureBox()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IxlezaCaption1 = New Core.IxlezaCaption()
        CType(Me.ImgZamek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.img_Info, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImgZamek
        '
        Me.ImgZamek.Image = CType(resources.GetObject("ImgZamek.Image"), System.Drawing.Image)
        Me.ImgZamek.Location = New System.Drawing.Point(397, 246)
        Me.ImgZamek.Name = "ImgZamek"
        Me.ImgZamek.Size = New System.Drawing.Size(78, 30)
        Me.ImgZamek.TabIndex = 258
        Me.ImgZamek.TabStop = False
        Me.ImgZamek.Visible = False
        '
        'ImgTool
        '
        Me.ImgTool.ImageStream = CType(resources.GetObject("ImgTool.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgTool.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgTool.Images.SetKeyName(0, "")
        Me.ImgTool.Images.SetKeyName(1, "")
        Me.ImgTool.Images.SetKeyName(2, "")
        Me.ImgTool.Images.SetKeyName(3, "")
        Me.ImgTool.Images.SetKeyName(4, "")
        Me.ImgTool.Images.SetKeyName(5, "")
        Me.ImgTool.Images.SetKeyName(6, "")
        Me.ImgTool.Images.SetKeyName(7, "")
        Me.ImgTool.Images.SetKeyName(8, "")
        Me.ImgTool.Images.SetKeyName(9, "")
        Me.ImgTool.Images.SetKeyName(10, "")
        Me.ImgTool.Images.SetKeyName(11, "")
        Me.ImgTool.Images.SetKeyName(12, "")
        Me.ImgTool.Images.SetKeyName(13, "")
        Me.ImgTool.Images.SetKeyName(14, "")
        Me.ImgTool.Images.SetKeyName(15, "")
        Me.ImgTool.Images.SetKeyName(16, "")
        Me.ImgTool.Images.SetKeyName(17, "")
        Me.ImgTool.Images.SetKeyName(18, "")
        Me.ImgTool.Images.SetKeyName(19, "")
        Me.ImgTool.Images.SetKeyName(20, "")
        Me.ImgTool.Images.SetKeyName(21, "")
        Me.ImgTool.Images.SetKeyName(22, "")
        Me.ImgTool.Images.SetKeyName(23, "")
        Me.ImgTool.Images.SetKeyName(24, "")
        Me.ImgTool.Images.SetKeyName(25, "")
        Me.ImgTool.Images.SetKeyName(26, "")
        Me.ImgTool.Images.SetKeyName(27, "")
        Me.ImgTool.Images.SetKeyName(28, "")
        Me.ImgTool.Images.SetKeyName(29, "")
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mnPopUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.FilterDropDownButtonImageActive = CType(resources.GetObject("Grd.DisplayLayout.FilterDropDownButtonImageActive"), System.Drawing.Image)
        Me.Grd.DisplayLayout.GroupByBox.ButtonConnectorColor = System.Drawing.Color.LightGray
        Me.Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.PriorityScrolling = True
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 71)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(784, 371)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 253
        Me.Grd.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        Me.Grd.ViewAddButton = False
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 442)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.AxGridInfo1.Size = New System.Drawing.Size(784, 18)
        Me.AxGridInfo1.TabIndex = 256
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = True
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Soubory Excel (*.xls)|*.xls"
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
        '
        'AxFindBar1
        '
        Me.AxFindBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.AxFindBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxFindBar1.DockControl = Nothing
        Me.AxFindBar1.FilterDate = True
        Me.AxFindBar1.FilterDateCheckVisible = False
        Me.AxFindBar1.FilterDateFrom = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateTo = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateVisible = False
        Me.AxFindBar1.FilterValue = False
        Me.AxFindBar1.FilterValueFrom = 0.0R
        Me.AxFindBar1.FilterValueTo = 0.0R
        Me.AxFindBar1.FilterValueVisible = False
        Me.AxFindBar1.FindButtonCaption = "Hledat"
        Me.AxFindBar1.FindButtonVisible = False
        Me.AxFindBar1.FindedText = " "
        Me.AxFindBar1.FindVisible = False
        Me.AxFindBar1.Grid = Nothing
        Me.AxFindBar1.GridDesignerVisible = True
        Me.AxFindBar1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.AxFindBar1.HiddenColumns = " "
        Me.AxFindBar1.Location = New System.Drawing.Point(0, 45)
        Me.AxFindBar1.Name = "AxFindBar1"
        Me.AxFindBar1.Size = New System.Drawing.Size(784, 26)
        Me.AxFindBar1.SwitchDateButtonVisible = False
        Me.AxFindBar1.TabIndex = 257
        Me.AxFindBar1.TOPValue = Core.AXFindBar.TopSelectEnum.Top5000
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.img_Info)
        Me.GroupBox1.Location = New System.Drawing.Point(210, 226)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(130, 78)
        Me.GroupBox1.TabIndex = 255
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
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, PopupMenuTool1})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance1.Image = My.Resources.Export
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool2.SharedPropsInternal.Caption = "Export"
        ButtonTool2.SharedPropsInternal.Tag = "<LS:15#>"
        PopupMenuTool2.SharedPropsInternal.Caption = "mnPopUp"
        PopupMenuTool2.SharedPropsInternal.Visible = False
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, PopupMenuTool2})
        '
        '_Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Left
        '
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Left.Name = "_Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Left"
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 460)
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Right
        '
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(784, 0)
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Right.Name = "_Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Right"
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 460)
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Top
        '
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Top.Name = "_Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Top"
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(784, 0)
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Bottom
        '
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Bottom.Name = "_Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Bottom"
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(784, 28)
        Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.Caption = "Přehled přístupů"
        Me.IxlezaCaption1.DateFromChecked = True
        Me.IxlezaCaption1.DateToChecked = True
        Me.IxlezaCaption1.Description = "Přehled přístupů uživatelů k jednotlivým modulům"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Casual_Blue_Male_Information
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(784, 45)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.ThisMonth
        Me.IxlezaCaption1.TabIndex = 263
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewDate = True
        Me.IxlezaCaption1.ViewDateCheck = True
        Me.IxlezaCaption1.ViewFormControlButtons = True
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewSearch = True
        Me.IxlezaCaption1.ViewSearchOptions = True
        '
        'Synaptic_Uzivatele_Pristupy
        '
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.AxFindBar1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ImgZamek)
        Me.Controls.Add(Me.AxGridInfo1)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Controls.Add(Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Bottom)
        Me.Name = "Synaptic_Uzivatele_Pristupy"
        Me.Size = New System.Drawing.Size(784, 488)
        CType(Me.ImgZamek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.img_Info, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgZamek As System.Windows.Forms.PictureBox
    Friend WithEvents ImgTool As System.Windows.Forms.ImageList
    Friend WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ImgFolders As System.Windows.Forms.ImageList
    Friend WithEvents AxFindBar1 As Core.AXFindBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Uzivatele_Pristupy_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents img_Info As System.Windows.Forms.PictureBox
End Class
