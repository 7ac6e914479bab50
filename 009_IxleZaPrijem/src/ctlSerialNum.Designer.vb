<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlSerialNum
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _AX_SerialNum_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_SerialNum_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_SerialNum_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_SerialNum_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents AxFindBar1 As Core.AXFindBar
    Friend WithEvents img_SerNum As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance62 As Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance
        Dim UltraTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim UltraTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim UltraTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim UltraTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim UltraTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim UltraTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim UltraTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim UltraTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim UltraTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim UltraTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim UltraTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim UltraTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim UltraTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim UltraTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim UltraTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim PagingInfo2 As Core.IxleZaGrid.PagingInfo
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlSerialNum))
        PagingInfo2 = New Core.IxleZaGrid.PagingInfo()
        UltraToolbar1 = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tools")
        PopupMenuTool1 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        UltraTool15 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        UltraTool1 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        UltraTool3 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        UltraTool4 = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddBarCode")
        UltraTool5 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Generator")
        ButtonTool1 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        UltraTool16 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Appearance62 = New Infragistics.Win.Appearance()
        UltraTool2 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Appearance63 = New Infragistics.Win.Appearance()
        UltraTool6 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Appearance64 = New Infragistics.Win.Appearance()
        UltraTool7 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Appearance65 = New Infragistics.Win.Appearance()
        UltraTool8 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Appearance67 = New Infragistics.Win.Appearance()
        PopupMenuTool3 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        UltraTool10 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        UltraTool9 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        UltraTool11 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        UltraTool12 = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddBarCode")
        ButtonTool3 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Generator")
        ButtonTool5 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        UltraTool13 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        ButtonTool2 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Generator")
        Appearance68 = New Infragistics.Win.Appearance()
        ButtonTool4 = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddBarCode")
        Appearance69 = New Infragistics.Win.Appearance()
        Me.Grd = New Core.IxleZaGrid()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._AX_SerialNum_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AX_SerialNum_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AX_SerialNum_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AX_SerialNum_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.AxFindBar1 = New Core.AXFindBar()
        Me.img_SerNum = New System.Windows.Forms.PictureBox()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_SerNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.ApprovingAutoCheck = False
        Me.Grd.ApprovingFieldDocument = ""
        Me.Grd.ApprovingFieldIndicator = ""
        Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd.AutoTranslate = True
        Me.Grd.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "PopupMenuTool1")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultPageSize = 10000
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 53)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo2.ColumnForCount = "ID"
        PagingInfo2.ColumnSortOver = "Kod_Zbozi"
        PagingInfo2.CurrentPageIndex = 1
        PagingInfo2.PageSize = 10000
        PagingInfo2.Rows = 0
        Me.Grd.Pager = PagingInfo2
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Sand
        Me.Grd.RowIndicatorCondition_Black = -1
        Me.Grd.RowIndicatorCondition_Blue = -1
        Me.Grd.RowIndicatorCondition_BlueDark = -1
        Me.Grd.RowIndicatorCondition_BlueLight = -1
        Me.Grd.RowIndicatorCondition_Gray = -1
        Me.Grd.RowIndicatorCondition_GrayDark = -1
        Me.Grd.RowIndicatorCondition_GrayLight = -1
        Me.Grd.RowIndicatorCondition_Green = -1
        Me.Grd.RowIndicatorCondition_GreenLight = -1
        Me.Grd.RowIndicatorCondition_Red = -1
        Me.Grd.RowIndicatorCondition_RedCrimson = -1
        Me.Grd.RowIndicatorCondition_RedDark = -1
        Me.Grd.RowIndicatorCondition_RedLight = -1
        Me.Grd.RowIndicatorCondition_White = -1
        Me.Grd.RowIndicatorCondition_Yelow = -1
        Me.Grd.RowIndicatorCondition_YelowDark = -1
        Me.Grd.RowIndicatorCondition_YelowLight = -1
        Me.Grd.RowIndicatorEnabled = False
        Me.Grd.RowIndicatorFieldData = ""
        Me.Grd.SetDataReadOnly = True
        Me.Grd.Size = New System.Drawing.Size(472, 267)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 237
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChange
        Me.Grd.ViewAddButton = False
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraTool15.InstanceProps.IsFirstInGroup = True
        UltraTool3.InstanceProps.IsFirstInGroup = True
        UltraTool4.InstanceProps.IsFirstInGroup = True
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, UltraTool15, UltraTool1, UltraTool3, UltraTool4, UltraTool5, ButtonTool1})
        UltraToolbar1.Text = "tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Standard
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance62.Image = My.Resources.Resources._New
        UltraTool16.SharedPropsInternal.AppearancesSmall.Appearance = Appearance62
        UltraTool16.SharedPropsInternal.Caption = "Nové"
        UltraTool16.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        UltraTool16.SharedPropsInternal.Tag = "<LS:572#>"
        Appearance63.Image = My.Resources.Resources.Edit
        UltraTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance63
        UltraTool2.SharedPropsInternal.Caption = "Otevřít"
        UltraTool2.SharedPropsInternal.Tag = "<LS:573#>"
        Appearance64.Image = My.Resources.Resources.close_16_a
        UltraTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance64
        UltraTool6.SharedPropsInternal.Caption = "Odstranit"
        UltraTool6.SharedPropsInternal.Tag = "<LS:574#>"
        Appearance65.Image = My.Resources.Resources.Save_Move_Up
        UltraTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance65
        UltraTool7.SharedPropsInternal.Caption = "Export"
        UltraTool7.SharedPropsInternal.Tag = "<LS:575#>"
        Appearance67.Image = My.Resources.Resources.Refresh_16
        UltraTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance67
        UltraTool8.SharedPropsInternal.Caption = "Aktualizovat"
        UltraTool8.SharedPropsInternal.Tag = "<LS:576#>"
        PopupMenuTool3.SharedPropsInternal.Caption = "Možnosti"
        PopupMenuTool3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        UltraTool11.InstanceProps.IsFirstInGroup = True
        UltraTool12.InstanceProps.IsFirstInGroup = True
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        UltraTool13.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {UltraTool10, UltraTool9, UltraTool11, UltraTool12, ButtonTool3, ButtonTool5, UltraTool13})
        Appearance68.Image = My.Resources.Resources.Tool_16
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance68
        ButtonTool2.SharedPropsInternal.Caption = "Generátor čísel"
        ButtonTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool2.SharedPropsInternal.Tag = "<LS:577#>"
        Appearance69.Image = My.Resources.Resources.BarCode_16c
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance69
        ButtonTool4.SharedPropsInternal.Caption = "Zádání čtečkou čárového kódu"
        ButtonTool4.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool4.SharedPropsInternal.Tag = "<LS:578#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {UltraTool16, UltraTool2, UltraTool6, UltraTool7, UltraTool8, PopupMenuTool3, ButtonTool2, ButtonTool4})
        '
        '_AX_SerialNum_Toolbars_Dock_Area_Left
        '
        Me._AX_SerialNum_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_SerialNum_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._AX_SerialNum_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._AX_SerialNum_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_SerialNum_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._AX_SerialNum_Toolbars_Dock_Area_Left.Name = "_AX_SerialNum_Toolbars_Dock_Area_Left"
        Me._AX_SerialNum_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 293)
        Me._AX_SerialNum_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AX_SerialNum_Toolbars_Dock_Area_Right
        '
        Me._AX_SerialNum_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_SerialNum_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._AX_SerialNum_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._AX_SerialNum_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_SerialNum_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(472, 27)
        Me._AX_SerialNum_Toolbars_Dock_Area_Right.Name = "_AX_SerialNum_Toolbars_Dock_Area_Right"
        Me._AX_SerialNum_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 293)
        Me._AX_SerialNum_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AX_SerialNum_Toolbars_Dock_Area_Top
        '
        Me._AX_SerialNum_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_SerialNum_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._AX_SerialNum_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._AX_SerialNum_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_SerialNum_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._AX_SerialNum_Toolbars_Dock_Area_Top.Name = "_AX_SerialNum_Toolbars_Dock_Area_Top"
        Me._AX_SerialNum_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(472, 27)
        Me._AX_SerialNum_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AX_SerialNum_Toolbars_Dock_Area_Bottom
        '
        Me._AX_SerialNum_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_SerialNum_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._AX_SerialNum_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._AX_SerialNum_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_SerialNum_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 320)
        Me._AX_SerialNum_Toolbars_Dock_Area_Bottom.Name = "_AX_SerialNum_Toolbars_Dock_Area_Bottom"
        Me._AX_SerialNum_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(472, 0)
        Me._AX_SerialNum_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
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
        Me.AxFindBar1.FindButtonCaption = "Hledat"
        Me.AxFindBar1.FindButtonVisible = True
        Me.AxFindBar1.FindedText = ""
        Me.AxFindBar1.FindVisible = True
        Me.AxFindBar1.Grid = Nothing
        Me.AxFindBar1.GridDesignerVisible = False
        Me.AxFindBar1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.AxFindBar1.HiddenColumns = ""
        Me.AxFindBar1.Location = New System.Drawing.Point(0, 27)
        Me.AxFindBar1.Name = "AxFindBar1"
        Me.AxFindBar1.Size = New System.Drawing.Size(472, 26)
        Me.AxFindBar1.SwitchDateButtonVisible = False
        Me.AxFindBar1.TabIndex = 244
        Me.AxFindBar1.TOPValue = Core.AXFindBar.TopSelectEnum.X5000Rows
        Me.AxFindBar1.UCTCtvrtleti = 1
        Me.AxFindBar1.UCTCtvrtletiChecked = False
        Me.AxFindBar1.UCTCtvrtletiCheckVisible = False
        Me.AxFindBar1.UCTCtvrtletiVisible = False
        Me.AxFindBar1.UCTDatum = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.UCTDatumVisible = False
        Me.AxFindBar1.UCTMesic = 2
        Me.AxFindBar1.UCTMesicChecked = False
        Me.AxFindBar1.UCTMesicCheckVisible = False
        Me.AxFindBar1.UCTMesicVisible = False
        Me.AxFindBar1.UCTRok = 2008
        Me.AxFindBar1.UCTRokChecked = False
        Me.AxFindBar1.UCTRokCheckVisible = False
        Me.AxFindBar1.UCTRokVisible = False
        Me.AxFindBar1.ViewTOPSelect = False
        '
        'img_SerNum
        '
        Me.img_SerNum.Image = CType(resources.GetObject("img_SerNum.Image"), System.Drawing.Image)
        Me.img_SerNum.Location = New System.Drawing.Point(192, 228)
        Me.img_SerNum.Name = "img_SerNum"
        Me.img_SerNum.Size = New System.Drawing.Size(70, 28)
        Me.img_SerNum.TabIndex = 239
        Me.img_SerNum.TabStop = False
        Me.img_SerNum.Visible = False
        '
        'ctlSerialNum
        '
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.AxFindBar1)
        Me.Controls.Add(Me.img_SerNum)
        Me.Controls.Add(Me._AX_SerialNum_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._AX_SerialNum_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._AX_SerialNum_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._AX_SerialNum_Toolbars_Dock_Area_Top)
        Me.Name = "ctlSerialNum"
        Me.Size = New System.Drawing.Size(472, 320)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_SerNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
