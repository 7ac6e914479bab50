<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Neplatici_Seznam
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents _Synaptic_Pohledavky_SeznamUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_Pohledavky_SeznamUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_Pohledavky_SeznamUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_Pohledavky_SeznamUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_Pohledavky_SeznamAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ImgZamek As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents img_Info As System.Windows.Forms.PictureBox
    Friend WithEvents AxFindBar1 As Core.AXFindBar
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Synaptic_Banka_Factoring_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Banka_Factoring_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Banka_Factoring_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Banka_Factoring_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UD1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Gener")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Gener")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Synaptic_Neplatici_Seznam))
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me.UD1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Synaptic_Pohledavky_SeznamAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.ImgZamek = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.img_Info = New System.Windows.Forms.PictureBox()
        Me.AxFindBar1 = New Core.AXFindBar()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        CType(Me.UD1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgZamek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.img_Info, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_Synaptic_Pohledavky_SeznamUnpinnedTabAreaLeft
        '
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaLeft.Name = "_Synaptic_Pohledavky_SeznamUnpinnedTabAreaLeft"
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaLeft.Owner = Me.UD1
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 466)
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaLeft.TabIndex = 0
        '
        'UD1
        '
        Me.UD1.HostControl = Me
        '
        '_Synaptic_Pohledavky_SeznamUnpinnedTabAreaRight
        '
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaRight.Location = New System.Drawing.Point(726, 0)
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaRight.Name = "_Synaptic_Pohledavky_SeznamUnpinnedTabAreaRight"
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaRight.Owner = Me.UD1
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 466)
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaRight.TabIndex = 1
        '
        '_Synaptic_Pohledavky_SeznamUnpinnedTabAreaTop
        '
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaTop.Name = "_Synaptic_Pohledavky_SeznamUnpinnedTabAreaTop"
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaTop.Owner = Me.UD1
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaTop.Size = New System.Drawing.Size(726, 0)
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaTop.TabIndex = 2
        '
        '_Synaptic_Pohledavky_SeznamUnpinnedTabAreaBottom
        '
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 466)
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaBottom.Name = "_Synaptic_Pohledavky_SeznamUnpinnedTabAreaBottom"
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaBottom.Owner = Me.UD1
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaBottom.Size = New System.Drawing.Size(726, 0)
        Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaBottom.TabIndex = 3
        '
        '_Synaptic_Pohledavky_SeznamAutoHideControl
        '
        Me._Synaptic_Pohledavky_SeznamAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_Pohledavky_SeznamAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Pohledavky_SeznamAutoHideControl.Name = "_Synaptic_Pohledavky_SeznamAutoHideControl"
        Me._Synaptic_Pohledavky_SeznamAutoHideControl.Owner = Me.UD1
        Me._Synaptic_Pohledavky_SeznamAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._Synaptic_Pohledavky_SeznamAutoHideControl.TabIndex = 4
        '
        'ImgZamek
        '
        Me.ImgZamek.Image = CType(resources.GetObject("ImgZamek.Image"), System.Drawing.Image)
        Me.ImgZamek.Location = New System.Drawing.Point(306, 246)
        Me.ImgZamek.Name = "ImgZamek"
        Me.ImgZamek.Size = New System.Drawing.Size(78, 30)
        Me.ImgZamek.TabIndex = 281
        Me.ImgZamek.TabStop = False
        Me.ImgZamek.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.img_Info)
        Me.GroupBox1.Location = New System.Drawing.Point(94, 220)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(130, 78)
        Me.GroupBox1.TabIndex = 278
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
        Me.AxFindBar1.Size = New System.Drawing.Size(726, 26)
        Me.AxFindBar1.SwitchDateButtonVisible = False
        Me.AxFindBar1.TabIndex = 279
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
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5})
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance1.Image = My.Resources.Resources._New
        ButtonTool6.SharedProps.AppearancesSmall.Appearance = Appearance1
        ButtonTool6.SharedProps.Caption = "Nový"
        ButtonTool6.SharedProps.Tag = "<LS:207#>"
        Appearance2.Image = My.Resources.Resources.Edit
        ButtonTool7.SharedProps.AppearancesSmall.Appearance = Appearance2
        ButtonTool7.SharedProps.Caption = "Otevřít"
        ButtonTool7.SharedProps.Tag = "<LS:208#>"
        Appearance3.Image = My.Resources.Resources.Delete
        ButtonTool8.SharedProps.AppearancesSmall.Appearance = Appearance3
        ButtonTool8.SharedProps.Caption = "Odstranit"
        ButtonTool8.SharedProps.Tag = "<LS:209#>"
        Appearance4.Image = My.Resources.Resources.Export
        ButtonTool9.SharedProps.AppearancesSmall.Appearance = Appearance4
        ButtonTool9.SharedProps.Caption = "Export"
        ButtonTool9.SharedProps.Tag = "<LS:210#>"
        Appearance5.Image = My.Resources.Resources.Tool
        ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance5
        ButtonTool10.SharedProps.Caption = "Generátor"
        ButtonTool10.SharedProps.Tag = "<LS:211#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        '
        '_Synaptic_Banka_Factoring_Toolbars_Dock_Area_Top
        '
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Top.Name = "_Synaptic_Banka_Factoring_Toolbars_Dock_Area_Top"
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(726, 0)
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Banka_Factoring_Toolbars_Dock_Area_Bottom
        '
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 466)
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Bottom.Name = "_Synaptic_Banka_Factoring_Toolbars_Dock_Area_Bottom"
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(726, 28)
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Banka_Factoring_Toolbars_Dock_Area_Left
        '
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Left.Name = "_Synaptic_Banka_Factoring_Toolbars_Dock_Area_Left"
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 466)
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Banka_Factoring_Toolbars_Dock_Area_Right
        '
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(726, 0)
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Right.Name = "_Synaptic_Banka_Factoring_Toolbars_Dock_Area_Right"
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 466)
        Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Grd
        '
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        UltraGridBand1.Override.DefaultRowHeight = 10
        UltraGridBand1.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        UltraGridBand1.SummaryFooterCaption = ""
        Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.FilterDropDownButtonImageActive = CType(resources.GetObject("Grd.DisplayLayout.FilterDropDownButtonImageActive"), System.Drawing.Image)
        Me.Grd.DisplayLayout.GroupByBox.ButtonConnectorColor = System.Drawing.Color.LightGray
        Me.Grd.DisplayLayout.InterBandSpacing = 10
        Me.Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Grd.DisplayLayout.Override.RowSelectorWidth = 12
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Me.Grd.DisplayLayout.PriorityScrolling = True
        Me.Grd.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(1, 68, 208)
        Me.Grd.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 26)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(726, 422)
        Me.Grd.TabIndex = 277
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 448)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.AxGridInfo1.Size = New System.Drawing.Size(726, 18)
        Me.AxGridInfo1.TabIndex = 280
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = True
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'Synaptic_Neplatici_Seznam
        '
        Me.Controls.Add(Me._Synaptic_Pohledavky_SeznamAutoHideControl)
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.ImgZamek)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.AxFindBar1)
        Me.Controls.Add(Me.AxGridInfo1)
        Me.Controls.Add(Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaTop)
        Me.Controls.Add(Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._Synaptic_Pohledavky_SeznamUnpinnedTabAreaRight)
        Me.Controls.Add(Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Synaptic_Banka_Factoring_Toolbars_Dock_Area_Bottom)
        Me.Name = "Synaptic_Neplatici_Seznam"
        Me.Size = New System.Drawing.Size(726, 494)
        CType(Me.UD1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgZamek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.img_Info, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
