<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Zapocty_Seznam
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Synaptic_Zapocty_Seznam))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Storno")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Prilohy")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Uhrady")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("SupervisorTools")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_Admin")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnFullEdit")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnFullEdit")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Uhrady")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Prilohy")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("SupervisorTools")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RefreshDodavatel")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RefreshDodavatel")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Me.DocumentGrid = New Core.IxleZaGrid()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.img_Info = New System.Windows.Forms.PictureBox()
        Me.DockManager = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Synaptic_Zapocty_SeznamAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.Files_Attached1 = New Core.FilesView()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IxlezaCaption1 = New Core.IxlezaCaption()
        Me.ImgAttach = New System.Windows.Forms.PictureBox()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        CType(Me.DocumentGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.img_Info, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        CType(Me.ImgAttach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DocumentGrid
        '
        Me.DocumentGrid.AddButtonText = "Nová položka"
        Me.DocumentGrid.ApprovingAutoCheck = False
        Me.DocumentGrid.ApprovingFieldDocument = ""
        Me.DocumentGrid.ApprovingFieldIndicator = ""
        Me.DocumentGrid.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.DocumentGrid.AutoClipboard = True
        Me.DocumentGrid.AutoTranslate = True
        Me.DocumentGrid.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.DocumentGrid, "mn_PopUp")
        Me.DocumentGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.DocumentGrid.DefaultClipboardColumn = ""
        Me.DocumentGrid.DefaultPageSize = 10000
        Me.DocumentGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentGrid.HoldSelection = True
        Me.DocumentGrid.iAdapter1 = Nothing
        Me.DocumentGrid.iAdapter2 = Nothing
        Me.DocumentGrid.iChildColumn = ""
        Me.DocumentGrid.iDataSet = Nothing
        Me.DocumentGrid.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.DocumentGrid.InfoPanelForeColor = System.Drawing.Color.DimGray
        Me.DocumentGrid.iParentColumn = ""
        Me.DocumentGrid.iQryFind = ""
        Me.DocumentGrid.iQryLevel1 = ""
        Me.DocumentGrid.iQryLevel2 = ""
        Me.DocumentGrid.IsSuspended = False
        Me.DocumentGrid.Location = New System.Drawing.Point(0, 0)
        Me.DocumentGrid.Name = "DocumentGrid"
        Me.DocumentGrid.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.DocumentGrid.Pager = PagingInfo1
        Me.DocumentGrid.PagerEnabled = False
        Me.DocumentGrid.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Standard
        Me.DocumentGrid.RowIndicatorCondition_Black = -1
        Me.DocumentGrid.RowIndicatorCondition_Blue = -1
        Me.DocumentGrid.RowIndicatorCondition_BlueDark = -1
        Me.DocumentGrid.RowIndicatorCondition_BlueLight = -1
        Me.DocumentGrid.RowIndicatorCondition_Gray = -1
        Me.DocumentGrid.RowIndicatorCondition_GrayDark = -1
        Me.DocumentGrid.RowIndicatorCondition_GrayLight = -1
        Me.DocumentGrid.RowIndicatorCondition_Green = -1
        Me.DocumentGrid.RowIndicatorCondition_GreenLight = -1
        Me.DocumentGrid.RowIndicatorCondition_Red = -1
        Me.DocumentGrid.RowIndicatorCondition_RedCrimson = -1
        Me.DocumentGrid.RowIndicatorCondition_RedDark = -1
        Me.DocumentGrid.RowIndicatorCondition_RedLight = -1
        Me.DocumentGrid.RowIndicatorCondition_White = -1
        Me.DocumentGrid.RowIndicatorCondition_Yelow = -1
        Me.DocumentGrid.RowIndicatorCondition_YelowDark = -1
        Me.DocumentGrid.RowIndicatorCondition_YelowLight = -1
        Me.DocumentGrid.RowIndicatorEnabled = False
        Me.DocumentGrid.RowIndicatorFieldData = ""
        Me.DocumentGrid.SetDataReadOnly = True
        Me.DocumentGrid.Size = New System.Drawing.Size(722, 395)
        Me.DocumentGrid.StyleSetName = "gridstyle1"
        Me.DocumentGrid.TabIndex = 250
        Me.DocumentGrid.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.DocumentGrid.ViewAddButton = False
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
        'DockManager
        '
        Me.DockManager.HostControl = Me
        '
        '_Synaptic_Zapocty_SeznamUnpinnedTabAreaLeft
        '
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaLeft.Name = "_Synaptic_Zapocty_SeznamUnpinnedTabAreaLeft"
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaLeft.Owner = Me.DockManager
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 492)
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaLeft.TabIndex = 256
        '
        '_Synaptic_Zapocty_SeznamUnpinnedTabAreaRight
        '
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaRight.Location = New System.Drawing.Point(722, 0)
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaRight.Name = "_Synaptic_Zapocty_SeznamUnpinnedTabAreaRight"
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaRight.Owner = Me.DockManager
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 492)
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaRight.TabIndex = 257
        '
        '_Synaptic_Zapocty_SeznamUnpinnedTabAreaTop
        '
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaTop.Name = "_Synaptic_Zapocty_SeznamUnpinnedTabAreaTop"
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaTop.Owner = Me.DockManager
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaTop.Size = New System.Drawing.Size(722, 0)
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaTop.TabIndex = 258
        '
        '_Synaptic_Zapocty_SeznamUnpinnedTabAreaBottom
        '
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 492)
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaBottom.Name = "_Synaptic_Zapocty_SeznamUnpinnedTabAreaBottom"
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaBottom.Owner = Me.DockManager
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaBottom.Size = New System.Drawing.Size(722, 0)
        Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaBottom.TabIndex = 259
        '
        '_Synaptic_Zapocty_SeznamAutoHideControl
        '
        Me._Synaptic_Zapocty_SeznamAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_Zapocty_SeznamAutoHideControl.Location = New System.Drawing.Point(378, 0)
        Me._Synaptic_Zapocty_SeznamAutoHideControl.Name = "_Synaptic_Zapocty_SeznamAutoHideControl"
        Me._Synaptic_Zapocty_SeznamAutoHideControl.Owner = Me.DockManager
        Me._Synaptic_Zapocty_SeznamAutoHideControl.Size = New System.Drawing.Size(193, 480)
        Me._Synaptic_Zapocty_SeznamAutoHideControl.TabIndex = 260
        '
        'Files_Attached1
        '
        Me.Files_Attached1.AllowDrop = True
        Me.Files_Attached1.IDDokument = -1
        Me.Files_Attached1.IDTypDokumentu = Core.IO.Files.Enums.AttachDocType.None
        Me.Files_Attached1.Location = New System.Drawing.Point(484, 7)
        Me.Files_Attached1.Name = "Files_Attached1"
        Me.Files_Attached1.Size = New System.Drawing.Size(392, 218)
        Me.Files_Attached1.TabIndex = 281
        Me.Files_Attached1.Visible = False
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.DocumentGrid
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 395)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(722, 22)
        Me.AxGridInfo1.TabIndex = 266
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel1_Fill_Panel)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(722, 444)
        Me.Panel1.TabIndex = 294
        '
        'Panel1_Fill_Panel
        '
        '
        'Panel1_Fill_Panel.ClientArea
        '
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.Files_Attached1)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.DocumentGrid)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo1)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(722, 417)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 417)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(722, 27)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 417)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 444)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(722, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(722, 27)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Zápočty"
        Me.IxlezaCaption1.DateFrom = New Date(2016, 5, 1, 15, 11, 41, 929)
        Me.IxlezaCaption1.DateFromChecked = True
        Me.IxlezaCaption1.DateTo = New Date(2016, 6, 1, 15, 11, 41, 929)
        Me.IxlezaCaption1.DateToChecked = True
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.Obsahuje
        Me.IxlezaCaption1.Description = "Vzájemné zápočty pohledávek a závazků"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Document_Refresh
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(722, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.Mesic
        Me.IxlezaCaption1.TabIndex = 293
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.Top5000
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = True
        Me.IxlezaCaption1.ViewDateCheck = True
        Me.IxlezaCaption1.ViewFormControlButtons = False
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = True
        Me.IxlezaCaption1.ViewSearchOptions = True
        Me.IxlezaCaption1.ViewTopSelect = False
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
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel1
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, LabelTool1, ButtonTool5})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance1.Image = My.Resources._New
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool6.SharedPropsInternal.Caption = "Nový"
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        ButtonTool6.SharedPropsInternal.Tag = "<LS:100#>"
        Appearance2.Image = My.Resources.Edit
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool7.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool7.SharedPropsInternal.Tag = "<LS:102#>"
        Appearance3.Image = My.Resources.Delete
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool8.SharedPropsInternal.Caption = "Stornovat"
        ButtonTool8.SharedPropsInternal.Tag = "<LS:103#>"
        Appearance4.Image = My.Resources.Printer_16
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool9.SharedPropsInternal.Caption = "Tisk"
        ButtonTool9.SharedPropsInternal.Tag = "<LS:104#>"
        Appearance5.Image = My.Resources.Export_16
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool10.SharedPropsInternal.Caption = "Export"
        ButtonTool10.SharedPropsInternal.Tag = "<LS:105#>"
        PopupMenuTool2.SharedPropsInternal.Caption = "Možnosti"
        PopupMenuTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool13.InstanceProps.IsFirstInGroup = True
        PopupControlContainerTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool14.InstanceProps.IsFirstInGroup = True
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool16.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool11, ButtonTool12, ButtonTool13, PopupControlContainerTool1, ButtonTool14, ButtonTool15, PopupMenuTool3, ButtonTool16})
        Appearance6.Image = My.Resources.Refresh_16
        ButtonTool17.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool17.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool17.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        ButtonTool17.SharedPropsInternal.Tag = "<LS:106#>"
        PopupMenuTool4.SharedPropsInternal.Caption = "Nástroje správce"
        PopupMenuTool4.SharedPropsInternal.Tag = "<LS:107#>"
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool18, ButtonTool19})
        ButtonTool20.SharedPropsInternal.Caption = "Otevřít pro úplnou editaci"
        ButtonTool20.SharedPropsInternal.Tag = "<LS:108#>"
        Appearance7.Image = My.Resources.close_16_a
        ButtonTool21.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool21.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool21.SharedPropsInternal.Tag = "<LS:109#>"
        Appearance8.Image = My.Resources.Certificate_Information
        ButtonTool22.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool22.SharedPropsInternal.Caption = "Úhrady dokladu"
        ButtonTool22.SharedPropsInternal.Tag = "<LS:110#>"
        PopupControlContainerTool2.AllowTearaway = True
        PopupControlContainerTool2.ControlName = "Files_Attached1"
        PopupControlContainerTool2.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Standard
        Appearance9.Image = My.Resources.Attachment
        PopupControlContainerTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        PopupControlContainerTool2.SharedPropsInternal.Caption = "Přílohy"
        PopupControlContainerTool2.SharedPropsInternal.Tag = "<LS:101#>"
        Appearance10.Image = My.Resources.Warning_16
        PopupMenuTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        PopupMenuTool5.SharedPropsInternal.Caption = "Supervisor Tools"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool23})
        Appearance11.Image = My.Resources.Refresh_16
        ButtonTool24.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        ButtonTool24.SharedPropsInternal.Caption = "Aktualizovat informace o dodavateli"
        LabelTool2.SharedPropsInternal.Spring = True
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, PopupMenuTool2, ButtonTool17, PopupMenuTool4, ButtonTool20, ButtonTool21, ButtonTool22, PopupControlContainerTool2, PopupMenuTool5, ButtonTool24, LabelTool2})
        '
        'Synaptic_Zapocty_Seznam
        '
        Me.Controls.Add(Me._Synaptic_Zapocty_SeznamAutoHideControl)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ImgAttach)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Controls.Add(Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaTop)
        Me.Controls.Add(Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._Synaptic_Zapocty_SeznamUnpinnedTabAreaRight)
        Me.Name = "Synaptic_Zapocty_Seznam"
        Me.Size = New System.Drawing.Size(722, 492)
        CType(Me.DocumentGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.img_Info, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        CType(Me.ImgAttach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents DocumentGrid As Core.IxleZaGrid
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents img_Info As System.Windows.Forms.PictureBox
    Friend WithEvents DockManager As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _Synaptic_Zapocty_SeznamUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_Zapocty_SeznamUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_Zapocty_SeznamUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_Zapocty_SeznamUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_Zapocty_SeznamAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents ImgAttach As System.Windows.Forms.PictureBox
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents Files_Attached1 As Core.FilesView
End Class
