<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DenikUcetnichOperaci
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DenikUcetnichOperaci))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_popUp")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Otevřít")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_popUp")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Otevřít")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_Nastroje")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GenerovatDenik_Obdobi")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Predkontace_Ucetnich_Pohybu")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GenerovatDenik_Obdobi")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Predkontace_Ucetnich_Pohybu")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Otevřít")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrvDoklad")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UctDoklad")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UctDoklad")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrvDoklad")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Grd = New Core.IxleZaGrid()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me.IxlezaGridPager1 = New Core.IxlezaGridPager()
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.pnTools = New System.Windows.Forms.Panel()
        Me.btnNacist = New Ixleza.Controls.NButton(Me.components)
        Me.pnDatum = New System.Windows.Forms.Panel()
        Me.DTTo = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.DTFrom = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.optDatum = New Ixleza.Controls.IStandardOption()
        Me.pnObdobi = New System.Windows.Forms.Panel()
        Me.cboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.cboRok = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.optRok = New Ixleza.Controls.IStandardOption()
        Me.IxlezaCaptionSublist1 = New Core.IxlezaCaptionSublist()
        Me.Panel4 = New System.Windows.Forms.Panel()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        Me.pnTools.SuspendLayout()
        Me.pnDatum.SuspendLayout()
        CType(Me.DTTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnObdobi.SuspendLayout()
        CType(Me.cboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mn_popUp")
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
        Me.Grd.Location = New System.Drawing.Point(0, 35)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = True
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Standard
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
        Me.Grd.Size = New System.Drawing.Size(1030, 359)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 210
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        Me.Grd.ViewAddButton = False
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
        PopupMenuTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool1, ButtonTool2, ButtonTool3, PopupMenuTool2, ButtonTool4, ButtonTool5, LabelTool1, ButtonTool6})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance1.Image = My.Resources._New
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool7.SharedPropsInternal.Caption = "Nová"
        ButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        Appearance2.Image = My.Resources.Edit
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool8.SharedPropsInternal.Caption = "Otevřít"
        Appearance3.Image = My.Resources.close_16_a
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool9.SharedPropsInternal.Caption = "Odstranit"
        PopupMenuTool3.SharedPropsInternal.Caption = "Možnosti"
        PopupMenuTool3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool12.InstanceProps.IsFirstInGroup = True
        PopupMenuTool4.InstanceProps.IsFirstInGroup = True
        ButtonTool13.InstanceProps.IsFirstInGroup = True
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11, ButtonTool12, PopupMenuTool4, ButtonTool13, ButtonTool14, ButtonTool15})
        Appearance4.Image = My.Resources.Tool
        PopupMenuTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        PopupMenuTool5.SharedPropsInternal.Caption = "Nástroje"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool16, ButtonTool17})
        ButtonTool18.SharedPropsInternal.Caption = "Generovat deník za vybrané účetní období"
        ButtonTool19.SharedPropsInternal.Caption = "Předkontace účetních pohybů za zvolené období"
        Appearance5.Image = My.Resources.Refresh_16
        ButtonTool20.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool20.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool20.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Appearance6.Image = My.Resources.Zastupce
        PopupMenuTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        PopupMenuTool6.SharedPropsInternal.Caption = "Vazby"
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool21, ButtonTool22})
        Appearance7.Image = My.Resources.Zastupce
        ButtonTool23.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool23.SharedPropsInternal.Caption = "Účetní doklad"
        ButtonTool23.SharedPropsInternal.Visible = False
        Appearance8.Image = My.Resources.Zastupce
        ButtonTool24.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool24.SharedPropsInternal.Caption = "Prvotní doklad"
        Appearance9.Image = My.Resources.Save_Move_Up
        ButtonTool25.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool25.SharedPropsInternal.Caption = "Export"
        Appearance10.Image = My.Resources.Printer_16
        ButtonTool26.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        ButtonTool26.SharedPropsInternal.Caption = "Tisk"
        LabelTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        LabelTool2.SharedPropsInternal.Spring = True
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, ButtonTool9, PopupMenuTool3, PopupMenuTool5, ButtonTool18, ButtonTool19, ButtonTool20, PopupMenuTool6, ButtonTool23, ButtonTool24, ButtonTool25, ButtonTool26, LabelTool2})
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel1_Fill_Panel)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 69)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1030, 443)
        Me.Panel1.TabIndex = 226
        '
        'Panel1_Fill_Panel
        '
        '
        'Panel1_Fill_Panel.ClientArea
        '
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.Grd)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo1)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.IxlezaGridPager1)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(1030, 416)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 394)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(1030, 22)
        Me.AxGridInfo1.TabIndex = 215
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'IxlezaGridPager1
        '
        Me.IxlezaGridPager1.AutoHide = True
        Me.IxlezaGridPager1.BackColor = System.Drawing.Color.White
        Me.IxlezaGridPager1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaGridPager1.Grid = Me.Grd
        Me.IxlezaGridPager1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaGridPager1.Name = "IxlezaGridPager1"
        Me.IxlezaGridPager1.Size = New System.Drawing.Size(1030, 35)
        Me.IxlezaGridPager1.TabIndex = 236
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 416)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1030, 27)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 416)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 443)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1030, 0)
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
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1030, 27)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'pnTools
        '
        Me.pnTools.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pnTools.Controls.Add(Me.btnNacist)
        Me.pnTools.Controls.Add(Me.pnDatum)
        Me.pnTools.Controls.Add(Me.optDatum)
        Me.pnTools.Controls.Add(Me.pnObdobi)
        Me.pnTools.Controls.Add(Me.optRok)
        Me.pnTools.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTools.Location = New System.Drawing.Point(0, 0)
        Me.pnTools.Name = "pnTools"
        Me.pnTools.Padding = New System.Windows.Forms.Padding(5)
        Me.pnTools.Size = New System.Drawing.Size(1030, 38)
        Me.pnTools.TabIndex = 226
        '
        'btnNacist
        '
        Appearance11.BackColor = System.Drawing.Color.LightGray
        Appearance11.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance11.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance11.BorderColor = System.Drawing.Color.DarkGray
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.TextHAlignAsString = "Center"
        Appearance11.TextVAlignAsString = "Middle"
        Me.btnNacist.Appearance = Appearance11
        Me.btnNacist.AutoTranslate = True
        Me.btnNacist.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnNacist.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnNacist.Checked = False
        Me.btnNacist.Dock = System.Windows.Forms.DockStyle.Left
        Appearance12.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance12.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance12.ForeColor = System.Drawing.Color.White
        Me.btnNacist.HotTrackAppearance = Appearance12
        Me.btnNacist.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnNacist.Location = New System.Drawing.Point(742, 5)
        Me.btnNacist.Name = "btnNacist"
        Me.btnNacist.Size = New System.Drawing.Size(90, 28)
        Me.btnNacist.TabIndex = 7
        Me.btnNacist.Text = "Zobrazit"
        Me.btnNacist.UseAppStyling = False
        Me.btnNacist.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnNacist.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pnDatum
        '
        Me.pnDatum.BackColor = System.Drawing.Color.Transparent
        Me.pnDatum.Controls.Add(Me.DTTo)
        Me.pnDatum.Controls.Add(Me.DTFrom)
        Me.pnDatum.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnDatum.Location = New System.Drawing.Point(509, 5)
        Me.pnDatum.Name = "pnDatum"
        Me.pnDatum.Size = New System.Drawing.Size(233, 28)
        Me.pnDatum.TabIndex = 12
        '
        'DTTo
        '
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Appearance13.FontData.SizeInPoints = 12.0!
        Me.DTTo.Appearance = Appearance13
        Me.DTTo.AutoSize = False
        Me.DTTo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance14.BackColor = System.Drawing.Color.Gainsboro
        Me.DTTo.ButtonAppearance = Appearance14
        Me.DTTo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.DTTo.Dock = System.Windows.Forms.DockStyle.Left
        Me.DTTo.Location = New System.Drawing.Point(113, 0)
        Me.DTTo.Name = "DTTo"
        Me.DTTo.Size = New System.Drawing.Size(113, 28)
        Me.DTTo.TabIndex = 14
        Me.DTTo.UseAppStyling = False
        Me.DTTo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DTFrom
        '
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.FontData.SizeInPoints = 12.0!
        Me.DTFrom.Appearance = Appearance15
        Me.DTFrom.AutoSize = False
        Me.DTFrom.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.Color.Gainsboro
        Me.DTFrom.ButtonAppearance = Appearance16
        Me.DTFrom.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.DTFrom.Dock = System.Windows.Forms.DockStyle.Left
        Me.DTFrom.Location = New System.Drawing.Point(0, 0)
        Me.DTFrom.Name = "DTFrom"
        Me.DTFrom.Size = New System.Drawing.Size(113, 28)
        Me.DTFrom.TabIndex = 13
        Me.DTFrom.UseAppStyling = False
        Me.DTFrom.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'optDatum
        '
        Me.optDatum.AutoSize = True
        Me.optDatum.AutoTranslate = True
        Me.optDatum.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optDatum.Dock = System.Windows.Forms.DockStyle.Left
        Me.optDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optDatum.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optDatum.Location = New System.Drawing.Point(393, 5)
        Me.optDatum.Name = "optDatum"
        Me.optDatum.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.optDatum.Size = New System.Drawing.Size(116, 28)
        Me.optDatum.TabIndex = 14
        Me.optDatum.Text = "Rozsah data"
        Me.optDatum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optDatum.UseVisualStyleBackColor = True
        '
        'pnObdobi
        '
        Me.pnObdobi.BackColor = System.Drawing.Color.Transparent
        Me.pnObdobi.Controls.Add(Me.cboMesic)
        Me.pnObdobi.Controls.Add(Me.ILabel2)
        Me.pnObdobi.Controls.Add(Me.cboRok)
        Me.pnObdobi.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnObdobi.Location = New System.Drawing.Point(121, 5)
        Me.pnObdobi.Name = "pnObdobi"
        Me.pnObdobi.Size = New System.Drawing.Size(272, 28)
        Me.pnObdobi.TabIndex = 8
        '
        'cboMesic
        '
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Appearance17.FontData.SizeInPoints = 12.0!
        Appearance17.TextHAlignAsString = "Center"
        Me.cboMesic.Appearance = Appearance17
        Me.cboMesic.AutoSize = False
        Me.cboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance18.BackColor = System.Drawing.Color.Gainsboro
        Appearance18.ForeColor = System.Drawing.Color.Black
        Me.cboMesic.ButtonAppearance = Appearance18
        Me.cboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.cboMesic.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMesic.Location = New System.Drawing.Point(204, 0)
        Me.cboMesic.MaxDropDownItems = 12
        Me.cboMesic.Name = "cboMesic"
        Me.cboMesic.Size = New System.Drawing.Size(62, 28)
        Me.cboMesic.TabIndex = 7
        Me.cboMesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel2
        '
        Appearance19.FontData.SizeInPoints = 10.0!
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance19
        Me.ILabel2.AutoSize = True
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel2.Location = New System.Drawing.Point(92, 0)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel2.Size = New System.Drawing.Size(112, 28)
        Me.ILabel2.TabIndex = 9
        Me.ILabel2.Text = "Období (měsíc):"
        '
        'cboRok
        '
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.FontData.SizeInPoints = 12.0!
        Appearance20.TextHAlignAsString = "Center"
        Me.cboRok.Appearance = Appearance20
        Me.cboRok.AutoSize = False
        Me.cboRok.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance21.BackColor = System.Drawing.Color.Gainsboro
        Appearance21.ForeColor = System.Drawing.Color.Black
        Me.cboRok.ButtonAppearance = Appearance21
        Me.cboRok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.cboRok.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboRok.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboRok.Location = New System.Drawing.Point(0, 0)
        Me.cboRok.MaxDropDownItems = 12
        Me.cboRok.Name = "cboRok"
        Me.cboRok.Size = New System.Drawing.Size(92, 28)
        Me.cboRok.TabIndex = 6
        Me.cboRok.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'optRok
        '
        Me.optRok.AutoSize = True
        Me.optRok.AutoTranslate = True
        Me.optRok.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optRok.Checked = True
        Me.optRok.Dock = System.Windows.Forms.DockStyle.Left
        Me.optRok.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.optRok.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optRok.Location = New System.Drawing.Point(5, 5)
        Me.optRok.Name = "optRok"
        Me.optRok.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.optRok.Size = New System.Drawing.Size(116, 28)
        Me.optRok.TabIndex = 13
        Me.optRok.TabStop = True
        Me.optRok.Text = "Období (rok)"
        Me.optRok.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optRok.UseVisualStyleBackColor = True
        '
        'IxlezaCaptionSublist1
        '
        Me.IxlezaCaptionSublist1.AutoSearch = False
        Me.IxlezaCaptionSublist1.DefaultSearchMode = Core.Enums.MetodaHledani.Obsahuje
        Me.IxlezaCaptionSublist1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionSublist1.Location = New System.Drawing.Point(0, 39)
        Me.IxlezaCaptionSublist1.Name = "IxlezaCaptionSublist1"
        Me.IxlezaCaptionSublist1.NavigatedGrid = Nothing
        Me.IxlezaCaptionSublist1.SearchText = ""
        Me.IxlezaCaptionSublist1.Size = New System.Drawing.Size(1030, 30)
        Me.IxlezaCaptionSublist1.TabIndex = 227
        Me.IxlezaCaptionSublist1.ViewGridLayout = True
        Me.IxlezaCaptionSublist1.ViewSearch = True
        Me.IxlezaCaptionSublist1.ViewSearchOptions = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 38)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1030, 1)
        Me.Panel4.TabIndex = 234
        '
        'DenikUcetnichOperaci
        '
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaptionSublist1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.pnTools)
        Me.Name = "DenikUcetnichOperaci"
        Me.Size = New System.Drawing.Size(1030, 512)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        Me.pnTools.ResumeLayout(False)
        Me.pnTools.PerformLayout()
        Me.pnDatum.ResumeLayout(False)
        CType(Me.DTTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnObdobi.ResumeLayout(False)
        Me.pnObdobi.PerformLayout()
        CType(Me.cboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IxlezaCaptionSublist1 As Core.IxlezaCaptionSublist
    Friend WithEvents pnTools As System.Windows.Forms.Panel
    Friend WithEvents btnNacist As Ixleza.Controls.NButton
    Friend WithEvents pnObdobi As System.Windows.Forms.Panel
    Friend WithEvents pnDatum As System.Windows.Forms.Panel
    Friend WithEvents DTTo As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents DTFrom As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents cboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboRok As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents optDatum As Ixleza.Controls.IStandardOption
    Friend WithEvents optRok As Ixleza.Controls.IStandardOption
    Friend WithEvents IxlezaGridPager1 As Core.IxlezaGridPager
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
End Class
