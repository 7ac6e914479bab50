<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTecDocNumbers
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTecDocNumbers))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim Vzhled As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Vzhled")
        Dim Add As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Edit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Delete As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Import As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim Export As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim Add1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Edit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Delete1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Export1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Refresh As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim Add2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Edit2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Delete2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Export2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Refresh1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim Import1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Vzhled1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Vzhled")
        Me.frmTecDocCC_Number_Fill_Panel = New System.Windows.Forms.Panel
        Me.CtlVzhled1 = New Core.ctlVzhled
        Me.IxleZaGrid1 = New Core.IxleZaGrid
        Me.AxGridInfo1 = New Core.AXGridInfo
        Me.IxlezaGridPager1 = New Core.IxlezaGridPager
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar
        Me.frmTecDocCC_Number_Fill_Panel.SuspendLayout()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmTecDocCC_Number_Fill_Panel
        '
        Me.frmTecDocCC_Number_Fill_Panel.Controls.Add(Me.CtlVzhled1)
        Me.frmTecDocCC_Number_Fill_Panel.Controls.Add(Me.IxleZaGrid1)
        Me.frmTecDocCC_Number_Fill_Panel.Controls.Add(Me.AxGridInfo1)
        Me.frmTecDocCC_Number_Fill_Panel.Controls.Add(Me.IxlezaGridPager1)
        Me.frmTecDocCC_Number_Fill_Panel.Controls.Add(Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Left)
        Me.frmTecDocCC_Number_Fill_Panel.Controls.Add(Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Right)
        Me.frmTecDocCC_Number_Fill_Panel.Controls.Add(Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Bottom)
        Me.frmTecDocCC_Number_Fill_Panel.Controls.Add(Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Top)
        Me.frmTecDocCC_Number_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmTecDocCC_Number_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmTecDocCC_Number_Fill_Panel.Location = New System.Drawing.Point(0, 35)
        Me.frmTecDocCC_Number_Fill_Panel.Name = "frmTecDocCC_Number_Fill_Panel"
        Me.frmTecDocCC_Number_Fill_Panel.Size = New System.Drawing.Size(997, 509)
        Me.frmTecDocCC_Number_Fill_Panel.TabIndex = 5
        '
        'CtlVzhled1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BackColor2 = System.Drawing.Color.Transparent
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BorderColor = System.Drawing.Color.Transparent
        Appearance1.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance1.FontData.SizeInPoints = 8.0!
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.CtlVzhled1.Appearance = Appearance1
        Me.CtlVzhled1.BackColor = System.Drawing.Color.Transparent
        Me.CtlVzhled1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CtlVzhled1.Grid = Me.IxleZaGrid1
        Me.CtlVzhled1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.CtlVzhled1.HiddenColumns = ""
        Me.CtlVzhled1.Location = New System.Drawing.Point(182, 142)
        Me.CtlVzhled1.Name = "CtlVzhled1"
        Me.CtlVzhled1.Size = New System.Drawing.Size(75, 22)
        Me.CtlVzhled1.TabIndex = 5
        '
        'IxleZaGrid1
        '
        Me.IxleZaGrid1.AddButtonText = "Nová položka"
        Me.IxleZaGrid1.ApprovingAutoCheck = False
        Me.IxleZaGrid1.ApprovingFieldDocument = ""
        Me.IxleZaGrid1.ApprovingFieldIndicator = ""
        Me.IxleZaGrid1.ApprovingVisibleFields = CType(resources.GetObject("IxleZaGrid1.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.IxleZaGrid1.AutoTranslate = True
        Me.IxleZaGrid1.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.IxleZaGrid1, "PopupMenuTool1")
        Me.IxleZaGrid1.DefaultPageSize = 10000
        Me.IxleZaGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.IxleZaGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IxleZaGrid1.HoldSelection = True
        Me.IxleZaGrid1.iAdapter1 = Nothing
        Me.IxleZaGrid1.iAdapter2 = Nothing
        Me.IxleZaGrid1.iChildColumn = ""
        Me.IxleZaGrid1.iDataSet = Nothing
        Me.IxleZaGrid1.iParentColumn = ""
        Me.IxleZaGrid1.iQryLevel1 = ""
        Me.IxleZaGrid1.iQryLevel2 = ""
        Me.IxleZaGrid1.IsSuspended = False
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 60)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.IxleZaGrid1.Pager = PagingInfo1
        Me.IxleZaGrid1.PagerEnabled = True
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Animated
        Me.IxleZaGrid1.RowIndicatorCondition_Black = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Blue = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Gray = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Green = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GreenLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Red = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedCrimson = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_White = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Yelow = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowLight = -1
        Me.IxleZaGrid1.RowIndicatorEnabled = False
        Me.IxleZaGrid1.RowIndicatorFieldData = ""
        Me.IxleZaGrid1.SetDataReadOnly = True
        Me.IxleZaGrid1.Size = New System.Drawing.Size(997, 427)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 0
        Me.IxleZaGrid1.Text = "IxleZaGrid1"
        Me.IxleZaGrid1.ViewAddButton = False
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.IxleZaGrid1
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 487)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(997, 22)
        Me.AxGridInfo1.TabIndex = 7
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'IxlezaGridPager1
        '
        Me.IxlezaGridPager1.AutoHide = False
        Me.IxlezaGridPager1.BackColor = System.Drawing.Color.White
        Me.IxlezaGridPager1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaGridPager1.Grid = Me.IxleZaGrid1
        Me.IxlezaGridPager1.Location = New System.Drawing.Point(0, 25)
        Me.IxlezaGridPager1.Name = "IxlezaGridPager1"
        Me.IxlezaGridPager1.Size = New System.Drawing.Size(997, 35)
        Me.IxlezaGridPager1.TabIndex = 6
        '
        '_frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Left
        '
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Left.Name = "_frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Left"
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 484)
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.frmTecDocCC_Number_Fill_Panel
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        Vzhled.ControlName = "CtlVzhled1"
        Vzhled.InstanceProps.Width = 75
        Add.InstanceProps.IsFirstInGroup = True
        Import.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Vzhled, Add, Edit, Delete, Import, Export, LabelTool1})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Appearance2.Image = My.Resources.Resources._New
        Add1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        Add1.SharedPropsInternal.Caption = "Nový"
        Add1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance3.Image = My.Resources.Resources.Edit
        Edit1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        Edit1.SharedPropsInternal.Caption = "Upravit"
        Edit1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance5.Image = My.Resources.Resources.close_16_a
        Delete1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        Delete1.SharedPropsInternal.Caption = "Odstranit"
        Delete1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance4.Image = My.Resources.Resources.Save_Move_Up
        Export1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        Export1.SharedPropsInternal.Caption = "Export"
        Export1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance6.Image = My.Resources.Resources.Refresh_16
        Refresh.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        Refresh.SharedPropsInternal.Caption = "Aktualizovat"
        Refresh.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Refresh.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenuTool1"
        Export2.InstanceProps.IsFirstInGroup = True
        Refresh1.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Add2, Edit2, Delete2, Export2, Refresh1})
        LabelTool2.SharedPropsInternal.Spring = True
        Appearance7.Image = My.Resources.Resources.Save_Move_Down1
        Import1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        Import1.SharedPropsInternal.Caption = "Import"
        Import1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Vzhled1.ControlName = "CtlVzhled1"
        Vzhled1.SharedPropsInternal.Caption = "Vzhled"
        Vzhled1.SharedPropsInternal.Width = 75
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Add1, Edit1, Delete1, Export1, Refresh, PopupMenuTool1, LabelTool2, Import1, Vzhled1})
        '
        '_frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Right
        '
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(997, 25)
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Right.Name = "_frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Right"
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 484)
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Bottom
        '
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 509)
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Bottom.Name = "_frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Bottom"
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(997, 0)
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Top
        '
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Top.Name = "_frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Top"
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(997, 25)
        Me._frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2015, 11, 3, 8, 13, 2, 893)
        Me.IFormMainBar1.DateTo = New Date(2015, 11, 3, 8, 13, 2, 893)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.StartWith
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(997, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Your
        Me.IFormMainBar1.TabIndex = 6
        Me.IFormMainBar1.Text = "Další čísla TecDoc"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = True
        Me.IFormMainBar1.ViewSearchField = True
        Me.IFormMainBar1.ViewShowButton = True
        Me.IFormMainBar1.ViewToolBox = True
        '
        'frmTecDocNumbers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(997, 544)
        Me.Controls.Add(Me.frmTecDocCC_Number_Fill_Panel)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "frmTecDocNumbers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Další čísla TecDoc"
        Me.frmTecDocCC_Number_Fill_Panel.ResumeLayout(False)
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents frmTecDocCC_Number_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmTecDocCC_Number_Fill_Panel_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents CtlVzhled1 As Core.ctlVzhled
    Friend WithEvents IxlezaGridPager1 As Core.IxlezaGridPager
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
End Class
