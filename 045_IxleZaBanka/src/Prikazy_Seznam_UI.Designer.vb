<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Prikazy_Seznam_UI
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents ImgZamek As System.Windows.Forms.PictureBox
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents AxFindBar1 As Core.AXFindBar
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents img_Info As System.Windows.Forms.PictureBox
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Prikazy_Seznam_UI))
    Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
    Dim Edit5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
    Dim AddInstance3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
    Dim DeleteInstance2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
    Dim ExportInstance2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
    Dim mn_PopUpTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
    Dim AddInstance1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
    Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim EditInstance5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
    Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim DeleteInstance4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
    Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim PrintInstance1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
    Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim ExportInstance4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
    Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim mn_PopUpInstance8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
    Dim EditInstance1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
    Dim AddInstance2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
    Dim DeleteInstance1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
    Dim ExportInstance1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
    Dim AktualizovatInstance3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
    Dim SmazatKopietTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
    Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Import2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
    Me.Grd = New Core.IxleZaGrid()
    Me.ImgZamek = New System.Windows.Forms.PictureBox()
    Me.AxGridInfo1 = New Core.AXGridInfo()
    Me.AxFindBar1 = New Core.AXFindBar()
    Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.img_Info = New System.Windows.Forms.PictureBox()
    Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
    CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ImgZamek, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox1.SuspendLayout()
    CType(Me.img_Info, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mn_PopUp")
    '
    'Grd
    '
    Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
    Appearance1.BackColor = System.Drawing.Color.White
    Appearance1.FontData.Name = "Tahoma"
    Me.Grd.DisplayLayout.Appearance = Appearance1
    Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.Grd.DisplayLayout.GroupByBox.ButtonConnectorColor = System.Drawing.Color.LightGray
    Me.Grd.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
    Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
    Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
    Me.Grd.DisplayLayout.Override.AllowRowLayoutColMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.None
    Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
    Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
    Me.Grd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
    Me.Grd.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Solid
    Me.Grd.DisplayLayout.Override.BorderStyleRow = CType(16, Infragistics.Win.UIElementBorderStyle)
    Me.Grd.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.Solid
    Me.Grd.DisplayLayout.Override.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
    Me.Grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
    Me.Grd.DisplayLayout.Override.CellPadding = 0
    Me.Grd.DisplayLayout.Override.CellSpacing = 0
    Me.Grd.DisplayLayout.Override.ColumnAutoSizeMode = CType(2, Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode)
    Appearance6.BackColor = System.Drawing.Color.Gainsboro
    Appearance6.BorderColor = System.Drawing.Color.Gainsboro
    Appearance6.BorderColor2 = System.Drawing.Color.Transparent
    Appearance6.BorderColor3DBase = System.Drawing.Color.Transparent
    Appearance6.FontData.BoldAsString = "True"
    Appearance6.FontData.ItalicAsString = "False"
    Appearance6.FontData.Name = "Tahoma"
    Appearance6.ForeColor = System.Drawing.Color.Black
    Me.Grd.DisplayLayout.Override.HeaderAppearance = Appearance6
    Me.Grd.DisplayLayout.Override.HeaderStyle = CType(4, Infragistics.Win.HeaderStyle)
    Appearance11.BackColor = System.Drawing.Color.Azure
    Appearance11.BackColor2 = System.Drawing.Color.AliceBlue
    Appearance11.BackColorAlpha = Infragistics.Win.Alpha.Opaque
    Appearance11.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
    Appearance11.BorderColor = System.Drawing.Color.PaleTurquoise
    Appearance11.BorderColor2 = System.Drawing.Color.Transparent
    Appearance11.BorderColor3DBase = System.Drawing.Color.Transparent
    Me.Grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance11
    Appearance2.BackColor = System.Drawing.Color.White
    Appearance2.BorderColor = System.Drawing.Color.White
    Appearance2.BorderColor2 = System.Drawing.Color.Transparent
    Appearance2.BorderColor3DBase = System.Drawing.Color.Transparent
    Me.Grd.DisplayLayout.Override.RowAppearance = Appearance2
    Appearance3.BackColor = System.Drawing.Color.White
    Appearance3.BackColor2 = System.Drawing.Color.Gainsboro
    Appearance3.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
    Me.Grd.DisplayLayout.Override.RowSelectorAppearance = Appearance3
    Me.Grd.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.Standard
    Me.Grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
    Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
    Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
    Appearance4.BackColor = System.Drawing.Color.LightCyan
    Appearance4.BackColor2 = System.Drawing.Color.LightBlue
    Appearance4.BackColorAlpha = Infragistics.Win.Alpha.Transparent
    Appearance4.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
    Appearance4.BorderColor = System.Drawing.Color.DeepSkyBlue
    Appearance4.BorderColor2 = System.Drawing.Color.White
    Appearance4.BorderColor3DBase = System.Drawing.Color.White
    Appearance4.FontData.Name = "Tahoma"
    Appearance4.ForeColor = System.Drawing.Color.Black
    Me.Grd.DisplayLayout.Override.SelectedRowAppearance = Appearance4
    Me.Grd.DisplayLayout.PriorityScrolling = True
    Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Grd.Location = New System.Drawing.Point(0, 26)
    Me.Grd.Name = "Grd"
    Me.Grd.Size = New System.Drawing.Size(692, 462)
    Me.Grd.TabIndex = 259
    Me.Grd.UpdateMode = CType(3, Infragistics.Win.UltraWinGrid.UpdateMode)
    '
    'ImgZamek
    '
    Me.ImgZamek.Image = CType(resources.GetObject("ImgZamek.Image"), System.Drawing.Image)
    Me.ImgZamek.Location = New System.Drawing.Point(397, 246)
    Me.ImgZamek.Name = "ImgZamek"
    Me.ImgZamek.Size = New System.Drawing.Size(78, 30)
    Me.ImgZamek.TabIndex = 264
    Me.ImgZamek.TabStop = False
    Me.ImgZamek.Visible = False
    '
    'AxGridInfo1
    '
    Me.AxGridInfo1.BackColor = System.Drawing.Color.White
    Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.AxGridInfo1.Grid = Me.Grd
    Me.AxGridInfo1.Location = New System.Drawing.Point(0, 488)
    Me.AxGridInfo1.Name = "AxGridInfo1"
    Me.AxGridInfo1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
    Me.AxGridInfo1.Size = New System.Drawing.Size(692, 18)
    Me.AxGridInfo1.TabIndex = 262
    Me.AxGridInfo1.ViewHidden = True
    Me.AxGridInfo1.ViewSelected = False
    Me.AxGridInfo1.ViewTimer = False
    Me.AxGridInfo1.ViewTotal = True
    Me.AxGridInfo1.ViewVisible = True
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
    Me.AxFindBar1.FilterValueFrom = 0.0R
    Me.AxFindBar1.FilterValueTo = 0.0R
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
    Me.AxFindBar1.Size = New System.Drawing.Size(692, 26)
    Me.AxFindBar1.SwitchDateButtonVisible = False
    Me.AxFindBar1.TabIndex = 263
    Me.AxFindBar1.TOPValue = CType(5000, Core.AXFindBar.TopSelectEnum)
    Me.AxFindBar1.UCTCtvrtleti = 1
    Me.AxFindBar1.UCTCtvrtletiChecked = False
    Me.AxFindBar1.UCTCtvrtletiCheckVisible = False
    Me.AxFindBar1.UCTCtvrtletiVisible = False
    Me.AxFindBar1.UCTDatum = New Date(2003, 10, 11, 0, 0, 0, 0)
    Me.AxFindBar1.UCTDatumVisible = False
    Me.AxFindBar1.UCTMesic = 4
    Me.AxFindBar1.UCTMesicChecked = False
    Me.AxFindBar1.UCTMesicCheckVisible = False
    Me.AxFindBar1.UCTMesicVisible = False
    Me.AxFindBar1.UCTRok = 2007
    Me.AxFindBar1.UCTRokChecked = False
    Me.AxFindBar1.UCTRokCheckVisible = False
    Me.AxFindBar1.UCTRokVisible = False
    Me.AxFindBar1.ViewTOPSelect = False
    '
    'SaveFileDialog1
    '
    Me.SaveFileDialog1.Filter = "Soubory Excel (*.xls)|*.xls"
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.img_Info)
    Me.GroupBox1.Location = New System.Drawing.Point(210, 226)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(130, 78)
    Me.GroupBox1.TabIndex = 261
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
    Me.UltraToolbarsManager1.Style = CType(3, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
    UltraToolbar1.DockedColumn = 0
    UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
    UltraToolbar1.DockedRow = 0
    AddInstance3.InstanceProps.IsFirstInGroup = True
    ExportInstance2.InstanceProps.IsFirstInGroup = True
    UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Edit5, AddInstance3, DeleteInstance2, ExportInstance2, mn_PopUpTool})
    UltraToolbar1.Settings.ToolDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
    UltraToolbar1.Text = "Tools"
    Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
    Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
    Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
    Appearance12.Image = Global.IxleZa.Banka.My.Resources.Resources._New
    AddInstance1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
    AddInstance1.SharedPropsInternal.Caption = "Nový"
    AddInstance1.SharedPropsInternal.Tag = "<LS:345#>"
    Appearance14.Image = Global.IxleZa.Banka.My.Resources.Resources.Edit
    EditInstance5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
    EditInstance5.SharedPropsInternal.Caption = "Otevřít"
    EditInstance5.SharedPropsInternal.Tag = "<LS:346#>"
    Appearance15.Image = Global.IxleZa.Banka.My.Resources.Resources.Delete
    DeleteInstance4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
    DeleteInstance4.SharedPropsInternal.Caption = "Odstranit"
    DeleteInstance4.SharedPropsInternal.Tag = "<LS:347#>"
    Appearance10.Image = Global.IxleZa.Banka.My.Resources.Resources.Printer_16
    PrintInstance1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
    PrintInstance1.SharedPropsInternal.Caption = "Tisk"
    PrintInstance1.SharedPropsInternal.Tag = "<LS:348#>"
    Appearance13.Image = Global.IxleZa.Banka.My.Resources.Resources.Export
    ExportInstance4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
    ExportInstance4.SharedPropsInternal.Caption = "Export"
    ExportInstance4.SharedPropsInternal.Tag = "<LS:349#>"
    mn_PopUpInstance8.SharedPropsInternal.Caption = "mn_PopUp"
    mn_PopUpInstance8.SharedPropsInternal.Visible = False
    AddInstance2.InstanceProps.IsFirstInGroup = True
    ExportInstance1.InstanceProps.IsFirstInGroup = True
    AktualizovatInstance3.InstanceProps.IsFirstInGroup = True
    mn_PopUpInstance8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {EditInstance1, AddInstance2, DeleteInstance1, ExportInstance1, AktualizovatInstance3})
    Appearance9.Image = Global.IxleZa.Banka.My.Resources.Resources.RefreshB_16
    SmazatKopietTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
    SmazatKopietTool6.SharedPropsInternal.Caption = "Aktualizovat"
    SmazatKopietTool6.SharedPropsInternal.Tag = "<LS:350#>"
    Import2.SharedPropsInternal.Caption = "Importovat z jiného příkazu"
    Import2.SharedPropsInternal.Tag = "<LS:351#>"
    Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {AddInstance1, EditInstance5, DeleteInstance4, PrintInstance1, ExportInstance4, mn_PopUpInstance8, SmazatKopietTool6, Import2})
    '
    '_Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Left
    '
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Left.Name = "_Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Left"
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 506)
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
    '
    '_Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Right
    '
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(692, 0)
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Right.Name = "_Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Right"
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 506)
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
    '
    '_Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Top
    '
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Top.Name = "_Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Top"
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(692, 0)
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
    '
    '_Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Bottom
    '
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 506)
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Bottom.Name = "_Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Bottom"
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(692, 28)
    Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
    '
    'Prikazy_Seznam_UI
    '
    Me.Controls.Add(Me.Grd)
    Me.Controls.Add(Me.AxGridInfo1)
    Me.Controls.Add(Me.AxFindBar1)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.ImgZamek)
    Me.Controls.Add(Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Left)
    Me.Controls.Add(Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Right)
    Me.Controls.Add(Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Bottom)
    Me.Controls.Add(Me._Synaptic_Banka_Prikazy_Toolbars_Dock_Area_Top)
    Me.Name = "Prikazy_Seznam_UI"
    Me.Size = New System.Drawing.Size(692, 534)
    CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ImgZamek, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox1.ResumeLayout(False)
    CType(Me.img_Info, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
End Class
