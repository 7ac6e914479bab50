<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Factoring_Seznam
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Storno")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Storno")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Uhrady")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Prilohy")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Ucto")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_Admin")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnFullEdit")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnFullEdit")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Uhrady")
        Dim PopupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Prilohy")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Ucto")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PredkontZauct")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PredkontZauct")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Factoring_Seznam))
        Me.Files_Attached1 = New Core.FilesView
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ImgTool = New System.Windows.Forms.ImageList(Me.components)
        Me.ImgFolders = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.img_Info = New System.Windows.Forms.PictureBox
        Me.UD1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._Factoring_SeznamUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._Factoring_SeznamUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._Factoring_SeznamUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._Factoring_SeznamUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._Factoring_SeznamAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.AxFindBar1 = New Core.AXFindBar
        Me.AxGridInfo1 = New Core.AXGridInfo
        Me.ImgAttach = New System.Windows.Forms.PictureBox
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._Factoring_Seznam_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Factoring_Seznam_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Factoring_Seznam_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Factoring_Seznam_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.ImgZauctovano = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ImgZamek = New System.Windows.Forms.PictureBox
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.img_Info, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UD1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgAttach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgZauctovano, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgZamek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Files_Attached1
        '
        Me.Files_Attached1.AllowDrop = True
        Me.Files_Attached1.IDDokument = -1
        Me.Files_Attached1.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.Files_Attached1.Location = New System.Drawing.Point(165, 137)
        Me.Files_Attached1.Name = "Files_Attached1"
        Me.Files_Attached1.Size = New System.Drawing.Size(392, 218)
        Me.Files_Attached1.TabIndex = 281
        Me.Files_Attached1.Visible = False
        '
        'Grd
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mn_PopUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Band0.Override.DefaultRowHeight = 10
        Band0.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Band0.SummaryFooterCaption = ""
        Me.Grd.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.FilterDropDownButtonImageActive = CType(resources.GetObject("Grd.DisplayLayout.FilterDropDownButtonImageActive"), System.Drawing.Image)
        Me.Grd.DisplayLayout.GroupByBox.ButtonConnectorColor = System.Drawing.Color.LightGray
        Me.Grd.DisplayLayout.InterBandSpacing = 10
        Me.Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Grd.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.RowSelectorWidth = 12
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Me.Grd.DisplayLayout.PriorityScrolling = True
        Me.Grd.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Grd.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Grd.Location = New System.Drawing.Point(0, 26)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(722, 420)
        Me.Grd.TabIndex = 250
        Me.Grd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.img_Info)
        Me.GroupBox1.Location = New System.Drawing.Point(94, 220)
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
        'UD1
        '
        Me.UD1.HostControl = Me
        '
        '_Factoring_SeznamUnpinnedTabAreaLeft
        '
        Me._Factoring_SeznamUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._Factoring_SeznamUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Factoring_SeznamUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._Factoring_SeznamUnpinnedTabAreaLeft.Name = "_Factoring_SeznamUnpinnedTabAreaLeft"
        Me._Factoring_SeznamUnpinnedTabAreaLeft.Owner = Me.UD1
        Me._Factoring_SeznamUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 464)
        Me._Factoring_SeznamUnpinnedTabAreaLeft.TabIndex = 256
        '
        '_Factoring_SeznamUnpinnedTabAreaRight
        '
        Me._Factoring_SeznamUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._Factoring_SeznamUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Factoring_SeznamUnpinnedTabAreaRight.Location = New System.Drawing.Point(722, 0)
        Me._Factoring_SeznamUnpinnedTabAreaRight.Name = "_Factoring_SeznamUnpinnedTabAreaRight"
        Me._Factoring_SeznamUnpinnedTabAreaRight.Owner = Me.UD1
        Me._Factoring_SeznamUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 464)
        Me._Factoring_SeznamUnpinnedTabAreaRight.TabIndex = 257
        '
        '_Factoring_SeznamUnpinnedTabAreaTop
        '
        Me._Factoring_SeznamUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._Factoring_SeznamUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Factoring_SeznamUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._Factoring_SeznamUnpinnedTabAreaTop.Name = "_Factoring_SeznamUnpinnedTabAreaTop"
        Me._Factoring_SeznamUnpinnedTabAreaTop.Owner = Me.UD1
        Me._Factoring_SeznamUnpinnedTabAreaTop.Size = New System.Drawing.Size(722, 0)
        Me._Factoring_SeznamUnpinnedTabAreaTop.TabIndex = 258
        '
        '_Factoring_SeznamUnpinnedTabAreaBottom
        '
        Me._Factoring_SeznamUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._Factoring_SeznamUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Factoring_SeznamUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 464)
        Me._Factoring_SeznamUnpinnedTabAreaBottom.Name = "_Factoring_SeznamUnpinnedTabAreaBottom"
        Me._Factoring_SeznamUnpinnedTabAreaBottom.Owner = Me.UD1
        Me._Factoring_SeznamUnpinnedTabAreaBottom.Size = New System.Drawing.Size(722, 0)
        Me._Factoring_SeznamUnpinnedTabAreaBottom.TabIndex = 259
        '
        '_Factoring_SeznamAutoHideControl
        '
        Me._Factoring_SeznamAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Factoring_SeznamAutoHideControl.Location = New System.Drawing.Point(378, 0)
        Me._Factoring_SeznamAutoHideControl.Name = "_Factoring_SeznamAutoHideControl"
        Me._Factoring_SeznamAutoHideControl.Owner = Me.UD1
        Me._Factoring_SeznamAutoHideControl.Size = New System.Drawing.Size(193, 480)
        Me._Factoring_SeznamAutoHideControl.TabIndex = 260
        '
        'AxFindBar1
        '
        Me.AxFindBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.AxFindBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxFindBar1.DockControl = Nothing
        Me.AxFindBar1.FilterDate = False
        Me.AxFindBar1.FilterDateCheckVisible = True
        Me.AxFindBar1.FilterDateFrom = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateTo = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateVisible = True
        Me.AxFindBar1.FilterValue = False
        Me.AxFindBar1.FilterValueFrom = 0
        Me.AxFindBar1.FilterValueTo = 0
        Me.AxFindBar1.FilterValueVisible = True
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
        Me.AxFindBar1.Size = New System.Drawing.Size(722, 26)
        Me.AxFindBar1.SwitchDateButtonVisible = False
        Me.AxFindBar1.TabIndex = 264
        Me.AxFindBar1.TOPValue = 5000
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
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 446)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.AxGridInfo1.Size = New System.Drawing.Size(722, 18)
        Me.AxGridInfo1.TabIndex = 266
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = True
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'ImgAttach
        '
        Me.ImgAttach.Image = CType(resources.GetObject("ImgAttach.Image"), System.Drawing.Image)
        Me.ImgAttach.Location = New System.Drawing.Point(349, 234)
        Me.ImgAttach.Name = "ImgAttach"
        Me.ImgAttach.Size = New System.Drawing.Size(24, 24)
        Me.ImgAttach.TabIndex = 276
        Me.ImgAttach.TabStop = False
        Me.ImgAttach.Visible = False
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
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, PopupMenuTool1})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Standard
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance1.Image = My.Resources.Resources._New
        ButtonTool5.SharedProps.AppearancesSmall.Appearance = Appearance1
        ButtonTool5.SharedProps.Caption = "Nový"
        ButtonTool5.SharedProps.Tag = "<LS:99#>"
        Appearance2.Image = My.Resources.Resources.Edit
        ButtonTool6.SharedProps.AppearancesSmall.Appearance = Appearance2
        ButtonTool6.SharedProps.Caption = "Otevřít"
        ButtonTool6.SharedProps.Tag = "<LS:100#>"
        ButtonTool7.SharedProps.Caption = "Stornovat"
        ButtonTool7.SharedProps.Tag = "<LS:101#>"
        ButtonTool8.SharedProps.Caption = "Tisk"
        ButtonTool8.SharedProps.Tag = "<LS:102#>"
        Appearance3.Image = My.Resources.Resources.Export
        ButtonTool9.SharedProps.AppearancesSmall.Appearance = Appearance3
        ButtonTool9.SharedProps.Caption = "Export"
        ButtonTool9.SharedProps.Tag = "<LS:103#>"
        PopupMenuTool2.SharedProps.Caption = "PopupMenuTool1"
        PopupMenuTool2.SharedProps.Visible = False
        ButtonTool11.InstanceProps.IsFirstInGroup = True
        ButtonTool13.InstanceProps.IsFirstInGroup = True
        PopupControlContainerTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool14.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, PopupControlContainerTool1, ButtonTool14, PopupMenuTool3, ButtonTool15})
        ButtonTool16.SharedProps.Caption = "Aktualizovat seznam"
        ButtonTool16.SharedProps.Tag = "<LS:104#>"
        PopupMenuTool4.SharedProps.Caption = "Nástroje správce"
        PopupMenuTool4.SharedProps.Tag = "<LS:105#>"
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool17, ButtonTool18})
        Appearance4.Image = My.Resources.Resources.Edit
        ButtonTool19.SharedProps.AppearancesSmall.Appearance = Appearance4
        ButtonTool19.SharedProps.Caption = "Otevřít pro úplnou editaci"
        ButtonTool19.SharedProps.Tag = "<LS:106#>"
        Appearance5.Image = My.Resources.Resources.Delete
        ButtonTool20.SharedProps.AppearancesSmall.Appearance = Appearance5
        ButtonTool20.SharedProps.Caption = "Odstranit"
        ButtonTool20.SharedProps.Tag = "<LS:107#>"
        ButtonTool21.SharedProps.Caption = "Úhrady dokladu"
        ButtonTool21.SharedProps.Tag = "<LS:108#>"
        PopupControlContainerTool2.AllowTearaway = True
        PopupControlContainerTool2.ControlName = "Files_Attached1"
        PopupControlContainerTool2.SharedProps.Caption = "Přílohy"
        PopupControlContainerTool2.SharedProps.Tag = "<LS:109#>"
        PopupMenuTool5.SharedProps.Caption = "Účetnictví"
        PopupMenuTool5.SharedProps.Tag = "<LS:110#>"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool22})
        ButtonTool23.SharedProps.Caption = "Provést předkontaci a zaúčtování"
        ButtonTool23.SharedProps.Tag = "<LS:111#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, PopupMenuTool2, ButtonTool16, PopupMenuTool4, ButtonTool19, ButtonTool20, ButtonTool21, PopupControlContainerTool2, PopupMenuTool5, ButtonTool23})
        '
        '_Factoring_Seznam_Toolbars_Dock_Area_Top
        '
        Me._Factoring_Seznam_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Factoring_Seznam_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Factoring_Seznam_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Factoring_Seznam_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Factoring_Seznam_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Factoring_Seznam_Toolbars_Dock_Area_Top.Name = "_Factoring_Seznam_Toolbars_Dock_Area_Top"
        Me._Factoring_Seznam_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(722, 0)
        Me._Factoring_Seznam_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Factoring_Seznam_Toolbars_Dock_Area_Bottom
        '
        Me._Factoring_Seznam_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Factoring_Seznam_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Factoring_Seznam_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Factoring_Seznam_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Factoring_Seznam_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 464)
        Me._Factoring_Seznam_Toolbars_Dock_Area_Bottom.Name = "_Factoring_Seznam_Toolbars_Dock_Area_Bottom"
        Me._Factoring_Seznam_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(722, 28)
        Me._Factoring_Seznam_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Factoring_Seznam_Toolbars_Dock_Area_Left
        '
        Me._Factoring_Seznam_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Factoring_Seznam_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Factoring_Seznam_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Factoring_Seznam_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Factoring_Seznam_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Factoring_Seznam_Toolbars_Dock_Area_Left.Name = "_Factoring_Seznam_Toolbars_Dock_Area_Left"
        Me._Factoring_Seznam_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 464)
        Me._Factoring_Seznam_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Factoring_Seznam_Toolbars_Dock_Area_Right
        '
        Me._Factoring_Seznam_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Factoring_Seznam_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Factoring_Seznam_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Factoring_Seznam_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Factoring_Seznam_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(722, 0)
        Me._Factoring_Seznam_Toolbars_Dock_Area_Right.Name = "_Factoring_Seznam_Toolbars_Dock_Area_Right"
        Me._Factoring_Seznam_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 464)
        Me._Factoring_Seznam_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ImgZauctovano
        '
        Me.ImgZauctovano.Image = CType(resources.GetObject("ImgZauctovano.Image"), System.Drawing.Image)
        Me.ImgZauctovano.Location = New System.Drawing.Point(306, 264)
        Me.ImgZauctovano.Name = "ImgZauctovano"
        Me.ImgZauctovano.Size = New System.Drawing.Size(78, 30)
        Me.ImgZauctovano.TabIndex = 288
        Me.ImgZauctovano.TabStop = False
        Me.ImgZauctovano.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(370, 238)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.TabIndex = 287
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'ImgZamek
        '
        Me.ImgZamek.Image = CType(resources.GetObject("ImgZamek.Image"), System.Drawing.Image)
        Me.ImgZamek.Location = New System.Drawing.Point(339, 198)
        Me.ImgZamek.Name = "ImgZamek"
        Me.ImgZamek.Size = New System.Drawing.Size(78, 30)
        Me.ImgZamek.TabIndex = 286
        Me.ImgZamek.TabStop = False
        Me.ImgZamek.Visible = False
        '
        'Factoring_Seznam
        '
        Me.Controls.Add(Me._Factoring_SeznamAutoHideControl)
        Me.Controls.Add(Me.ImgZauctovano)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ImgZamek)
        Me.Controls.Add(Me.Files_Attached1)
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.ImgAttach)
        Me.Controls.Add(Me.AxGridInfo1)
        Me.Controls.Add(Me.AxFindBar1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me._Factoring_SeznamUnpinnedTabAreaTop)
        Me.Controls.Add(Me._Factoring_SeznamUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._Factoring_SeznamUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._Factoring_SeznamUnpinnedTabAreaRight)
        Me.Controls.Add(Me._Factoring_Seznam_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Factoring_Seznam_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Factoring_Seznam_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Factoring_Seznam_Toolbars_Dock_Area_Bottom)
        Me.Name = "Factoring_Seznam"
        Me.Size = New System.Drawing.Size(722, 492)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.img_Info, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UD1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgAttach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgZauctovano, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgZamek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ImgTool As System.Windows.Forms.ImageList
    Friend WithEvents ImgFolders As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents img_Info As System.Windows.Forms.PictureBox
    Friend WithEvents UD1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents AxFindBar1 As Core.AXFindBar
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents ImgAttach As System.Windows.Forms.PictureBox
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Files_Attached1 As Core.FilesView
    Friend WithEvents ImgZauctovano As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgZamek As System.Windows.Forms.PictureBox
    Friend WithEvents _Factoring_SeznamUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Factoring_SeznamUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Factoring_SeznamUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Factoring_SeznamUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Factoring_SeznamAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents _Factoring_Seznam_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Factoring_Seznam_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Factoring_Seznam_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Factoring_Seznam_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
