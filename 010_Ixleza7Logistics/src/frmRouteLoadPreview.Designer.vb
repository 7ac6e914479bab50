<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRouteLoadPreview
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRouteLoadPreview))
        Dim IxleZaGrid1_Pager1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim mnOptions As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnOptions")
        Dim RouteConfig As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RouteConfig")
        Dim Export As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim Aktualizovat As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Aktualizovat1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim Export1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim mnOptions1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnOptions")
        Dim RouteConfig1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RouteConfig")
        Dim Export2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Aktualizovat2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim RouteConfig2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RouteConfig")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.IxleZaGrid1 = New Core.IxleZaGrid
        Me.PG1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.AxGridInfo1 = New Core.AXGridInfo
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.IToolbar1 = New Ixleza.Controls.IToolbar
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter
        Me.pnDetails = New System.Windows.Forms.Panel
        Me.CtlRouteStat1 = New ctlRouteStat
        Me.UltraSplitter2 = New Infragistics.Win.Misc.UltraSplitter
        Me.CtlRoutePreview1 = New ctlRoutePreview
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel1_Fill_Panel)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1101, 242)
        Me.Panel1.TabIndex = 2
        '
        'Panel1_Fill_Panel
        '
        '
        'Panel1_Fill_Panel.ClientArea
        '
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.IxleZaGrid1)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.PG1)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo1)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 43)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(1101, 199)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        'IxleZaGrid1
        '
        Me.IxleZaGrid1.AddButtonText = "Nová položka"
        Me.IxleZaGrid1.ApprovingAutoCheck = False
        Me.IxleZaGrid1.ApprovingFieldDocument = ""
        Me.IxleZaGrid1.ApprovingFieldIndicator = ""
        Me.IxleZaGrid1.ApprovingVisibleFields = CType(resources.GetObject("IxleZaGrid1.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.IxleZaGrid1.AutoClipboard = True
        Me.IxleZaGrid1.AutoTranslate = True
        Me.IxleZaGrid1.CommandTimeout = 600000
        Me.IToolbar1.SetContextMenuUltra(Me.IxleZaGrid1, "mnOptions")
        Me.IxleZaGrid1.DefaultClipboardColumn = ""
        Me.IxleZaGrid1.DefaultPageSize = 10000
        Me.IxleZaGrid1.DisplayLayout.Override.CellPadding = 1
        Me.IxleZaGrid1.DisplayLayout.Override.CellSpacing = 0
        Me.IxleZaGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.IxleZaGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IxleZaGrid1.HoldSelection = True
        Me.IxleZaGrid1.iAdapter1 = Nothing
        Me.IxleZaGrid1.iAdapter2 = Nothing
        Me.IxleZaGrid1.iChildColumn = ""
        Me.IxleZaGrid1.iDataSet = Nothing
        Me.IxleZaGrid1.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.IxleZaGrid1.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.IxleZaGrid1.iParentColumn = ""
        Me.IxleZaGrid1.iQryLevel1 = ""
        Me.IxleZaGrid1.iQryLevel2 = ""
        Me.IxleZaGrid1.IsSuspended = False
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 2)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.NoItemsLabel = "Žádné položky ke zobrazení"
        IxleZaGrid1_Pager1.ColumnForCount = "ID"
        IxleZaGrid1_Pager1.ColumnSortOver = "Kod_Zbozi"
        IxleZaGrid1_Pager1.CurrentPageIndex = 1
        IxleZaGrid1_Pager1.PageSize = 10000
        IxleZaGrid1_Pager1.Rows = 0
        Me.IxleZaGrid1.Pager = IxleZaGrid1_Pager1
        Me.IxleZaGrid1.PagerEnabled = False
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.GridWaitCursor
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
        Me.IxleZaGrid1.Size = New System.Drawing.Size(1101, 175)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 0
        Me.IxleZaGrid1.Text = "IxleZaGrid1"
        Me.IxleZaGrid1.ViewAddButton = False
        '
        'PG1
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BorderColor = System.Drawing.Color.DarkGray
        Me.PG1.Appearance = Appearance7
        Me.PG1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.PG1.Dock = System.Windows.Forms.DockStyle.Top
        Appearance8.BackColor = System.Drawing.Color.DodgerBlue
        Me.PG1.FillAppearance = Appearance8
        Me.PG1.Location = New System.Drawing.Point(0, 0)
        Me.PG1.Name = "PG1"
        Me.PG1.Size = New System.Drawing.Size(1101, 2)
        Me.PG1.TabIndex = 6
        Me.PG1.Text = " "
        Me.PG1.UseAppStyling = False
        Me.PG1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.PG1.Value = 100
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.IxleZaGrid1
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 177)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(1101, 22)
        Me.AxGridInfo1.TabIndex = 1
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
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 43)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 199)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.IToolbar1
        '
        'IToolbar1
        '
        Me.IToolbar1.AutoTranslate = True
        Me.IToolbar1.DesignerFlags = 1
        Me.IToolbar1.DockWithinContainer = Me.Panel1
        Me.IToolbar1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        RouteConfig.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {mnOptions, RouteConfig, Export, LabelTool1, Aktualizovat})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.IToolbar1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.IToolbar1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.IToolbar1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.IToolbar1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.IToolbar1.ToolbarSettings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[True]
        Appearance1.Image = Global.Ixleza._7.Logistics.My.Resources.Resources.Refresh_32__2_
        Aktualizovat1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance1
        Appearance2.Image = Global.Ixleza._7.Logistics.My.Resources.Resources.Refresh_16
        Aktualizovat1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        Aktualizovat1.SharedPropsInternal.Caption = "Aktualizovat"
        Aktualizovat1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Aktualizovat1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        LabelTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        LabelTool2.SharedPropsInternal.Spring = True
        Appearance5.Image = Global.Ixleza._7.Logistics.My.Resources.Resources.Export_32
        Export1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance5
        Appearance6.Image = Global.Ixleza._7.Logistics.My.Resources.Resources.Export_16
        Export1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        Export1.SharedPropsInternal.Caption = "Export"
        Export1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Export1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        mnOptions1.SharedPropsInternal.Caption = "Možnosti"
        Export2.InstanceProps.IsFirstInGroup = True
        Aktualizovat2.InstanceProps.IsFirstInGroup = True
        mnOptions1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {RouteConfig1, Export2, Aktualizovat2})
        Appearance3.Image = Global.Ixleza._7.Logistics.My.Resources.Resources.process
        RouteConfig2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance3
        Appearance4.Image = Global.Ixleza._7.Logistics.My.Resources.Resources.process__1_
        RouteConfig2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        RouteConfig2.SharedPropsInternal.Caption = "Nastavení trasy"
        Me.IToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Aktualizovat1, LabelTool2, Export1, mnOptions1, RouteConfig2})
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1101, 43)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 199)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.IToolbar1
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 242)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1101, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.IToolbar1
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1101, 43)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.IToolbar1
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.BackColor = System.Drawing.SystemColors.Control
        Me.UltraSplitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraSplitter1.Location = New System.Drawing.Point(0, 277)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 22
        Me.UltraSplitter1.Size = New System.Drawing.Size(1101, 6)
        Me.UltraSplitter1.TabIndex = 10
        '
        'pnDetails
        '
        Me.pnDetails.Controls.Add(Me.CtlRouteStat1)
        Me.pnDetails.Controls.Add(Me.UltraSplitter2)
        Me.pnDetails.Controls.Add(Me.CtlRoutePreview1)
        Me.pnDetails.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnDetails.Location = New System.Drawing.Point(0, 283)
        Me.pnDetails.Name = "pnDetails"
        Me.pnDetails.Size = New System.Drawing.Size(1101, 307)
        Me.pnDetails.TabIndex = 11
        '
        'CtlRouteStat1
        '
        Me.CtlRouteStat1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CtlRouteStat1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlRouteStat1.Location = New System.Drawing.Point(0, 0)
        Me.CtlRouteStat1.Name = "CtlRouteStat1"
        Me.CtlRouteStat1.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.CtlRouteStat1.Size = New System.Drawing.Size(448, 307)
        Me.CtlRouteStat1.TabIndex = 9
        '
        'UltraSplitter2
        '
        Me.UltraSplitter2.BackColor = System.Drawing.SystemColors.Control
        Me.UltraSplitter2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraSplitter2.Location = New System.Drawing.Point(448, 0)
        Me.UltraSplitter2.Name = "UltraSplitter2"
        Me.UltraSplitter2.RestoreExtent = 431
        Me.UltraSplitter2.Size = New System.Drawing.Size(6, 307)
        Me.UltraSplitter2.TabIndex = 11
        '
        'CtlRoutePreview1
        '
        Me.CtlRoutePreview1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CtlRoutePreview1.Location = New System.Drawing.Point(454, 0)
        Me.CtlRoutePreview1.Name = "CtlRoutePreview1"
        Me.CtlRoutePreview1.Size = New System.Drawing.Size(647, 307)
        Me.CtlRoutePreview1.TabIndex = 7
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 1, 19, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 1, 19, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Owner
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = Global.Ixleza._7.Logistics.My.Resources.Resources.map_red
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1101, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.CurrentMonth
        Me.ICaptionEditForm1.TabIndex = 1
        Me.ICaptionEditForm1.Text = "Logistika - vytížení podle tras"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'frmRouteLoadPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1101, 590)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.UltraSplitter1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Controls.Add(Me.pnDetails)
        Me.MainTabColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Name = "frmRouteLoadPreview"
        Me.Text = "Vytížení tras"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDetails.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IToolbar1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents PG1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents CtlRouteStat1 As ctlRouteStat
    Friend WithEvents CtlRoutePreview1 As ctlRoutePreview
    Friend WithEvents pnDetails As System.Windows.Forms.Panel
    Friend WithEvents UltraSplitter2 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
