Imports Core
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Objednavky_Vydane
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

    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    '<LS> (6036) - OBJEDNAVKY_03 - Seznam objednávek 
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance23 As Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool82 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool93 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim mnPopUp1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim LabelTool3 As Infragistics.Win.UltraWinToolbars.LabelTool
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim mnPopUp2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool66 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool67 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool85 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim mnNastroje1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim ButtonTool83 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim mn_Uhrady1 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim Prilohy1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool
        Dim ButtonTool63 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool79 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool88 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim LabelTool4 As Infragistics.Win.UltraWinToolbars.LabelTool
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Synaptic_Objednavky_Vydane))
        Dim PagingInfo2 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim ToolbarsCollection1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        ButtonTool14 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        ButtonTool38 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        ButtonTool82 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        ButtonTool93 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        ButtonTool30 = New Infragistics.Win.UltraWinToolbars.ButtonTool("CretePrijem")
        mnPopUp1 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        ButtonTool36 = New Infragistics.Win.UltraWinToolbars.ButtonTool("TiskSeznam")
        LabelTool3 = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        ButtonTool25 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        ButtonTool33 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Appearance23 = New Infragistics.Win.Appearance()
        ButtonTool34 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Appearance38 = New Infragistics.Win.Appearance()
        ButtonTool39 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Appearance39 = New Infragistics.Win.Appearance()
        ButtonTool41 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Appearance40 = New Infragistics.Win.Appearance()
        mnPopUp2 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        ButtonTool2 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        ButtonTool28 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        ButtonTool29 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        ButtonTool31 = New Infragistics.Win.UltraWinToolbars.ButtonTool("CretePrijem")
        ButtonTool66 = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetAsSent")
        ButtonTool67 = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetAsFinished")
        ButtonTool32 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        ButtonTool26 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        ButtonTool85 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Appearance25 = New Infragistics.Win.Appearance()
        mnNastroje1 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnNastroje")
        ButtonTool83 = New Infragistics.Win.UltraWinToolbars.ButtonTool("EditFull")
        ButtonTool35 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        mn_Uhrady1 = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_Uhrady")
        Prilohy1 = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Prilohy")
        ButtonTool63 = New Infragistics.Win.UltraWinToolbars.ButtonTool("EditFull")
        ButtonTool79 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Storno")
        ButtonTool88 = New Infragistics.Win.UltraWinToolbars.ButtonTool("CretePrijem")
        Appearance41 = New Infragistics.Win.Appearance()
        ButtonTool40 = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetAsFinished")
        ButtonTool42 = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetAsSent")
        ButtonTool37 = New Infragistics.Win.UltraWinToolbars.ButtonTool("TiskSeznam")
        Appearance24 = New Infragistics.Win.Appearance()
        LabelTool4 = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Grd = New Core.IxleZaGrid()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IxlezaCaption1 = New Core.IxlezaCaption()
        Me.Panel1.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Grd)
        Me.Panel1.Controls.Add(Me.AxGridInfo1)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(849, 298)
        Me.Panel1.TabIndex = 279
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
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mnPopUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultPageSize = 10000
        Me.Grd.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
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
        Me.Grd.Location = New System.Drawing.Point(0, 27)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo2.ColumnForCount = "ID"
        PagingInfo2.ColumnSortOver = "Kod_Zbozi"
        PagingInfo2.CurrentPageIndex = 1
        PagingInfo2.PageSize = 10000
        PagingInfo2.Rows = 0
        Me.Grd.Pager = PagingInfo2
        Me.Grd.PagerEnabled = False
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
        Me.Grd.Size = New System.Drawing.Size(849, 249)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 246
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 276)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(849, 22)
        Me.AxGridInfo1.TabIndex = 269
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 271)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel1
        Me.UltraToolbarsManager1.LockToolbars = True
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        ToolbarsCollection1.DockedColumn = 0
        ToolbarsCollection1.DockedRow = 0
        ToolbarsCollection1.FloatingLocation = New System.Drawing.Point(247, 245)
        ToolbarsCollection1.FloatingSize = New System.Drawing.Size(270, 50)
        ButtonTool38.InstanceProps.IsFirstInGroup = True
        ButtonTool93.InstanceProps.IsFirstInGroup = True
        ButtonTool30.InstanceProps.IsFirstInGroup = True
        ButtonTool36.InstanceProps.IsFirstInGroup = True
        ToolbarsCollection1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool14, ButtonTool38, ButtonTool82, ButtonTool93, ButtonTool30, mnPopUp1, ButtonTool36, LabelTool3, ButtonTool25})
        ToolbarsCollection1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        ToolbarsCollection1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ToolbarsCollection1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {ToolbarsCollection1})
        Appearance23.Image = Global.IxleZa.Objednavky.My.Resources.Resources.Edit
        ButtonTool33.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        ButtonTool33.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool33.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F6
        ButtonTool33.SharedPropsInternal.Tag = "<LS:391#>"
        Appearance38.Image = Global.IxleZa.Objednavky.My.Resources.Resources.Export_16
        ButtonTool34.SharedPropsInternal.AppearancesSmall.Appearance = Appearance38
        ButtonTool34.SharedPropsInternal.Caption = "Export"
        ButtonTool34.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        ButtonTool34.SharedPropsInternal.Tag = "<LS:392#>"
        Appearance39.Image = Global.IxleZa.Objednavky.My.Resources.Resources._New
        ButtonTool39.SharedPropsInternal.AppearancesSmall.Appearance = Appearance39
        ButtonTool39.SharedPropsInternal.Caption = "Nová"
        ButtonTool39.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F5
        ButtonTool39.SharedPropsInternal.Tag = "<LS:393#>"
        Appearance40.Image = Global.IxleZa.Objednavky.My.Resources.Resources.close_16_a
        ButtonTool41.SharedPropsInternal.AppearancesSmall.Appearance = Appearance40
        ButtonTool41.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool41.SharedPropsInternal.Tag = "<LS:394#>"
        mnPopUp2.SharedPropsInternal.Caption = "mnPopUp"
        mnPopUp2.SharedPropsInternal.Visible = False
        ButtonTool28.InstanceProps.IsFirstInGroup = True
        ButtonTool31.InstanceProps.IsFirstInGroup = True
        ButtonTool66.InstanceProps.IsFirstInGroup = True
        ButtonTool32.InstanceProps.IsFirstInGroup = True
        ButtonTool26.InstanceProps.IsFirstInGroup = True
        mnPopUp2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool28, ButtonTool29, ButtonTool31, ButtonTool66, ButtonTool67, ButtonTool32, ButtonTool26})
        Appearance25.Image = Global.IxleZa.Objednavky.My.Resources.Resources.Refresh_16
        ButtonTool85.SharedPropsInternal.AppearancesSmall.Appearance = Appearance25
        ButtonTool85.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool85.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        ButtonTool85.SharedPropsInternal.Tag = "<LS:395#>"
        mnNastroje1.SharedPropsInternal.Caption = "Nástroje"
        mnNastroje1.SharedPropsInternal.Tag = "<LS:396#>"
        mnNastroje1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool83, ButtonTool35})
        mn_Uhrady1.SharedPropsInternal.Caption = "Úhrady dokladu"
        mn_Uhrady1.SharedPropsInternal.Tag = "<LS:397#>"
        Prilohy1.AllowTearaway = True
        Prilohy1.SharedPropsInternal.Caption = "Přílohy"
        Prilohy1.SharedPropsInternal.Tag = "<LS:398#>"
        ButtonTool63.SharedPropsInternal.Caption = "Otevřít pro úplnou editaci"
        ButtonTool63.SharedPropsInternal.Tag = "<LS:399#>"
        ButtonTool79.SharedPropsInternal.Caption = "Stornovat"
        ButtonTool79.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F8
        ButtonTool79.SharedPropsInternal.Tag = "<LS:400#>"
        Appearance41.Image = Global.IxleZa.Objednavky.My.Resources.Resources.Document
        ButtonTool88.SharedPropsInternal.AppearancesSmall.Appearance = Appearance41
        ButtonTool88.SharedPropsInternal.Caption = "Vytvořit dodací list"
        ButtonTool40.SharedPropsInternal.Caption = "Označit jako vyřízené"
        ButtonTool40.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftV
        ButtonTool42.SharedPropsInternal.Caption = "Označit jako odeslané"
        Appearance24.Image = Global.IxleZa.Objednavky.My.Resources.Resources.printer_16
        ButtonTool37.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        ButtonTool37.SharedPropsInternal.Caption = "Tisk seznamu"
        LabelTool4.SharedPropsInternal.Spring = True
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool33, ButtonTool34, ButtonTool39, ButtonTool41, mnPopUp2, ButtonTool85, mnNastroje1, mn_Uhrady1, Prilohy1, ButtonTool63, ButtonTool79, ButtonTool88, ButtonTool40, ButtonTool42, ButtonTool37, LabelTool4})
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(849, 27)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 271)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 298)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(849, 0)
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
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(849, 27)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "---"
        Me.IxlezaCaption1.DateFrom = New Date(2015, 9, 4, 11, 19, 32, 369)
        Me.IxlezaCaption1.DateFromChecked = True
        Me.IxlezaCaption1.DateTo = New Date(2015, 9, 11, 11, 19, 32, 369)
        Me.IxlezaCaption1.DateToChecked = True
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.SearchInContains
        Me.IxlezaCaption1.Description = "---"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = Global.IxleZa.Objednavky.My.Resources.Resources.Text_Document_Move_Down
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(849, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.OneWeek
        Me.IxlezaCaption1.TabIndex = 274
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.Top_5000
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = True
        Me.IxlezaCaption1.ViewDateCheck = True
        Me.IxlezaCaption1.ViewFormControlButtons = True
        Me.IxlezaCaption1.ViewGridLayout = True
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = True
        Me.IxlezaCaption1.ViewSearchOptions = True
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'Synaptic_Objednavky_Vydane
        '
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Name = "Synaptic_Objednavky_Vydane"
        Me.Size = New System.Drawing.Size(849, 346)
        Me.Panel1.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    '</LS>
End Class
