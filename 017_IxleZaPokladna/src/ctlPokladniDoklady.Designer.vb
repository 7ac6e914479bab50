<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlPokladniDoklady
    Inherits System.Windows.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlPokladniDoklady))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddVydaj")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddPrijem")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddVydaj")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddPrijem")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZmenaPokladnika")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddPrijem")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddVydaj")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel3_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.Grd = New Core.IxleZaGrid()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me._Panel3_Toolbars_Dock_Area_1_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IToolbar1 = New Ixleza.Controls.IToolbar()
        Me._Panel3_Toolbars_Dock_Area_1_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel3_Toolbars_Dock_Area_1_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel3_Toolbars_Dock_Area_1_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IxlezaCaption2 = New Core.IxlezaCaption()
        Me.Panel3.SuspendLayout()
        Me.Panel3_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel3_Fill_Panel.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(886, 48)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1, 493)
        Me.Panel4.TabIndex = 439
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.Panel3_Fill_Panel)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_1_Left)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_1_Right)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_1_Bottom)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_1_Top)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 48)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(887, 493)
        Me.Panel3.TabIndex = 437
        '
        'Panel3_Fill_Panel
        '
        '
        'Panel3_Fill_Panel.ClientArea
        '
        Me.Panel3_Fill_Panel.ClientArea.Controls.Add(Me.Grd)
        Me.Panel3_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo1)
        Me.Panel3_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel3_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.Panel3_Fill_Panel.Name = "Panel3_Fill_Panel"
        Me.Panel3_Fill_Panel.Size = New System.Drawing.Size(887, 468)
        Me.Panel3_Fill_Panel.TabIndex = 0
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
        Me.IToolbar1.SetContextMenuUltra(Me.Grd, "mnPopUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultPageSize = 30000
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
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Bar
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
        Me.Grd.Size = New System.Drawing.Size(887, 446)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 0
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 446)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(887, 22)
        Me.AxGridInfo1.TabIndex = 273
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        '_Panel3_Toolbars_Dock_Area_1_Left
        '
        Me._Panel3_Toolbars_Dock_Area_1_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_1_Left.BackColor = System.Drawing.Color.Transparent
        Me._Panel3_Toolbars_Dock_Area_1_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel3_Toolbars_Dock_Area_1_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_1_Left.Location = New System.Drawing.Point(0, 25)
        Me._Panel3_Toolbars_Dock_Area_1_Left.Name = "_Panel3_Toolbars_Dock_Area_1_Left"
        Me._Panel3_Toolbars_Dock_Area_1_Left.Size = New System.Drawing.Size(0, 468)
        Me._Panel3_Toolbars_Dock_Area_1_Left.ToolbarsManager = Me.IToolbar1
        '
        'IToolbar1
        '
        Me.IToolbar1.AutoTranslate = True
        Me.IToolbar1.DesignerFlags = 1
        Me.IToolbar1.DockWithinContainer = Me.Panel3
        Me.IToolbar1.LockToolbars = True
        Me.IToolbar1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.IToolbar1.ShowFullMenusDelay = 500
        Me.IToolbar1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool28.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        ButtonTool14.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool2, ButtonTool28, ButtonTool29, ButtonTool3, ButtonTool10, ButtonTool14, ButtonTool9, LabelTool1, ButtonTool15})
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        UltraToolbar1.Text = "Tools"
        Me.IToolbar1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.IToolbar1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        Me.IToolbar1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.VerticalRows
        Appearance1.Image = My.Resources.Resources.Edit
        ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool1.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F6
        ButtonTool1.SharedPropsInternal.Tag = "<LS:267#>"
        Appearance2.Image = My.Resources.Resources.Save_Move_Up
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool2.SharedPropsInternal.Caption = "Export"
        ButtonTool2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        ButtonTool2.SharedPropsInternal.Tag = "<LS:268#>"
        Appearance3.Image = My.Resources.Resources.close_16_a
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool6.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F8
        ButtonTool6.SharedPropsInternal.Tag = "<LS:270#>"
        PopupMenuTool1.SharedPropsInternal.Caption = "Možnosti"
        PopupMenuTool1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool20.InstanceProps.IsFirstInGroup = True
        ButtonTool17.InstanceProps.IsFirstInGroup = True
        ButtonTool11.InstanceProps.IsFirstInGroup = True
        ButtonTool13.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool19, ButtonTool18, ButtonTool20, ButtonTool17, ButtonTool11, ButtonTool12, ButtonTool13})
        Appearance4.Image = My.Resources.Resources.Refresh_16
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool7.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        ButtonTool7.SharedPropsInternal.Tag = "<LS:271#>"
        Appearance5.Image = My.Resources.Resources.Printer_16
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool8.SharedPropsInternal.Caption = "Tisk"
        ButtonTool8.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        ButtonTool8.SharedPropsInternal.Tag = "<LS:274#>"
        LabelTool2.SharedPropsInternal.Spring = True
        ButtonTool4.SharedPropsInternal.Caption = "Změnit pokladníka"
        Appearance6.Image = My.Resources.Resources._New
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool5.SharedPropsInternal.Caption = "Přijem"
        ButtonTool5.SharedPropsInternal.DescriptionOnMenu = "Nový příjmový pokladní doklad"
        Appearance7.Image = My.Resources.Resources._New
        ButtonTool16.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool16.SharedPropsInternal.Caption = "Výdaj"
        ButtonTool16.SharedPropsInternal.DescriptionOnMenu = "Nový výdajový pokladní doklad"
        Me.IToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool6, PopupMenuTool1, ButtonTool7, ButtonTool8, LabelTool2, ButtonTool4, ButtonTool5, ButtonTool16})
        '
        '_Panel3_Toolbars_Dock_Area_1_Right
        '
        Me._Panel3_Toolbars_Dock_Area_1_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_1_Right.BackColor = System.Drawing.Color.Transparent
        Me._Panel3_Toolbars_Dock_Area_1_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel3_Toolbars_Dock_Area_1_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_1_Right.Location = New System.Drawing.Point(887, 25)
        Me._Panel3_Toolbars_Dock_Area_1_Right.Name = "_Panel3_Toolbars_Dock_Area_1_Right"
        Me._Panel3_Toolbars_Dock_Area_1_Right.Size = New System.Drawing.Size(0, 468)
        Me._Panel3_Toolbars_Dock_Area_1_Right.ToolbarsManager = Me.IToolbar1
        '
        '_Panel3_Toolbars_Dock_Area_1_Bottom
        '
        Me._Panel3_Toolbars_Dock_Area_1_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_1_Bottom.BackColor = System.Drawing.Color.Transparent
        Me._Panel3_Toolbars_Dock_Area_1_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel3_Toolbars_Dock_Area_1_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_1_Bottom.Location = New System.Drawing.Point(0, 493)
        Me._Panel3_Toolbars_Dock_Area_1_Bottom.Name = "_Panel3_Toolbars_Dock_Area_1_Bottom"
        Me._Panel3_Toolbars_Dock_Area_1_Bottom.Size = New System.Drawing.Size(887, 0)
        Me._Panel3_Toolbars_Dock_Area_1_Bottom.ToolbarsManager = Me.IToolbar1
        '
        '_Panel3_Toolbars_Dock_Area_1_Top
        '
        Me._Panel3_Toolbars_Dock_Area_1_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_1_Top.BackColor = System.Drawing.Color.Transparent
        Me._Panel3_Toolbars_Dock_Area_1_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel3_Toolbars_Dock_Area_1_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_1_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel3_Toolbars_Dock_Area_1_Top.Name = "_Panel3_Toolbars_Dock_Area_1_Top"
        Me._Panel3_Toolbars_Dock_Area_1_Top.Size = New System.Drawing.Size(887, 25)
        Me._Panel3_Toolbars_Dock_Area_1_Top.ToolbarsManager = Me.IToolbar1
        '
        'IxlezaCaption2
        '
        Me.IxlezaCaption2.AutoSearch = False
        Me.IxlezaCaption2.AutoTranslate = True
        Me.IxlezaCaption2.Caption = "Pokladní kniha"
        Me.IxlezaCaption2.DateFrom = New Date(2014, 3, 22, 16, 39, 15, 351)
        Me.IxlezaCaption2.DateFromChecked = True
        Me.IxlezaCaption2.DateTo = New Date(2014, 3, 22, 16, 39, 15, 351)
        Me.IxlezaCaption2.DateToChecked = True
        Me.IxlezaCaption2.DefaultSearchMode = Core.Enums.MetodaHledani.Relativní
        Me.IxlezaCaption2.Description = "Pokladní kniha"
        Me.IxlezaCaption2.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption2.Image = My.Resources.Resources.Certificate_Secure
        Me.IxlezaCaption2.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption2.Name = "IxlezaCaption2"
        Me.IxlezaCaption2.NavigatedGrid = Nothing
        Me.IxlezaCaption2.SearchText = ""
        Me.IxlezaCaption2.Size = New System.Drawing.Size(887, 48)
        Me.IxlezaCaption2.StartDateRange = Core.IxlezaCaption.StartDateRanges.Tenhle_rok
        Me.IxlezaCaption2.TabIndex = 436
        Me.IxlezaCaption2.TOPValue = Core.IxlezaCaption.TopSelectEnum.T5000
        Me.IxlezaCaption2.ViewBackButtonControl = False
        Me.IxlezaCaption2.ViewCaption = True
        Me.IxlezaCaption2.ViewDate = True
        Me.IxlezaCaption2.ViewDateCheck = False
        Me.IxlezaCaption2.ViewFormControlButtons = False
        Me.IxlezaCaption2.ViewGridLayout = True
        Me.IxlezaCaption2.ViewImage = True
        Me.IxlezaCaption2.ViewRefreshButton = False
        Me.IxlezaCaption2.ViewSearch = True
        Me.IxlezaCaption2.ViewSearchOptions = True
        Me.IxlezaCaption2.ViewTopSelect = False
        '
        'ctlPokladniDoklady
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.IxlezaCaption2)
        Me.Name = "ctlPokladniDoklady"
        Me.Size = New System.Drawing.Size(887, 541)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel3_Fill_Panel.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel3_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents IToolbar1 As Ixleza.Controls.IToolbar
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents _Panel3_Toolbars_Dock_Area_1_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_1_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_1_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_1_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IxlezaCaption2 As Core.IxlezaCaption

End Class
