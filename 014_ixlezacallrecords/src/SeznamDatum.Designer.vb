<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SeznamDatum
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("play")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Email")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("play")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("play")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Email")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Email")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SeznamDatum))
        Dim PagingInfo1 As Global.Core.IxleZaGrid.PagingInfo = New Global.Core.IxleZaGrid.PagingInfo()
        Me._SeznamDatum_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._SeznamDatum_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._SeznamDatum_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._SeznamDatum_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IxlezaCaption1 = New Core.IxlezaCaption()
        Me.grd = New Core.IxleZaGrid()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_SeznamDatum_Toolbars_Dock_Area_Left
        '
        Me._SeznamDatum_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SeznamDatum_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._SeznamDatum_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._SeznamDatum_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SeznamDatum_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._SeznamDatum_Toolbars_Dock_Area_Left.Name = "_SeznamDatum_Toolbars_Dock_Area_Left"
        Me._SeznamDatum_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 550)
        Me._SeznamDatum_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.ShowToolTips = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3, ButtonTool1})
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.NoGlyph
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance4.Image = My.Resources.Resources.Creative_player_128_green
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool4.SharedPropsInternal.Caption = "Přehrát"
        ButtonTool4.SharedPropsInternal.Tag = "<LS:30#>"
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenuTool1"
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        ButtonTool9.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool7, ButtonTool6, ButtonTool9})
        Appearance2.Image = My.Resources.Resources.RefreshB_32
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool8.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool8.SharedPropsInternal.Tag = "<LS:31#>"
        Appearance1.Image = My.Resources.Resources.Export
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool10.SharedPropsInternal.Caption = "Export"
        Appearance3.Image = My.Resources.Resources.icon_attach_16
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool11.SharedPropsInternal.Caption = "Odeslat emailem"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, PopupMenuTool1, ButtonTool8, ButtonTool10, ButtonTool11})
        '
        '_SeznamDatum_Toolbars_Dock_Area_Right
        '
        Me._SeznamDatum_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SeznamDatum_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._SeznamDatum_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._SeznamDatum_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SeznamDatum_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(994, 0)
        Me._SeznamDatum_Toolbars_Dock_Area_Right.Name = "_SeznamDatum_Toolbars_Dock_Area_Right"
        Me._SeznamDatum_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 550)
        Me._SeznamDatum_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_SeznamDatum_Toolbars_Dock_Area_Top
        '
        Me._SeznamDatum_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SeznamDatum_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._SeznamDatum_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._SeznamDatum_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SeznamDatum_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._SeznamDatum_Toolbars_Dock_Area_Top.Name = "_SeznamDatum_Toolbars_Dock_Area_Top"
        Me._SeznamDatum_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(994, 0)
        Me._SeznamDatum_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_SeznamDatum_Toolbars_Dock_Area_Bottom
        '
        Me._SeznamDatum_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SeznamDatum_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._SeznamDatum_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._SeznamDatum_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SeznamDatum_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 550)
        Me._SeznamDatum_Toolbars_Dock_Area_Bottom.Name = "_SeznamDatum_Toolbars_Dock_Area_Bottom"
        Me._SeznamDatum_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(994, 28)
        Me._SeznamDatum_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Telefonní hovory"
        Me.IxlezaCaption1.DateFrom = New Date(2013, 9, 26, 9, 48, 39, 238)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2013, 9, 26, 9, 48, 39, 238)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.VseSlovaObsahovat
        Me.IxlezaCaption1.Description = "Záznamy telefonních hovorů"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = Nothing
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(994, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.Mesic
        Me.IxlezaCaption1.TabIndex = 6
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum._5000
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = True
        Me.IxlezaCaption1.ViewDateCheck = True
        Me.IxlezaCaption1.ViewFormControlButtons = False
        Me.IxlezaCaption1.ViewGridLayout = True
        Me.IxlezaCaption1.ViewImage = False
        Me.IxlezaCaption1.ViewRefreshButton = True
        Me.IxlezaCaption1.ViewSearch = True
        Me.IxlezaCaption1.ViewSearchOptions = True
        Me.IxlezaCaption1.ViewTopSelect = True
        '
        'grd
        '
        Me.grd.AddButtonText = "Nová položka"
        Me.grd.ApprovingAutoCheck = False
        Me.grd.ApprovingFieldDocument = ""
        Me.grd.ApprovingFieldIndicator = ""
        Me.grd.ApprovingVisibleFields = CType(resources.GetObject("grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.grd.AutoTranslate = True
        Me.grd.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.grd, "PopupMenuTool1")
        Me.grd.DefaultPageSize = 10000
        Me.grd.DisplayLayout.Override.CellPadding = 1
        Me.grd.DisplayLayout.Override.CellSpacing = 0
        Me.grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.HoldSelection = True
        Me.grd.iAdapter1 = Nothing
        Me.grd.iAdapter2 = Nothing
        Me.grd.iChildColumn = ""
        Me.grd.iDataSet = Nothing
        Me.grd.iParentColumn = ""
        Me.grd.iQryLevel1 = ""
        Me.grd.iQryLevel2 = ""
        Me.grd.IsSuspended = False
        Me.grd.Location = New System.Drawing.Point(0, 48)
        Me.grd.Name = "grd"
        Me.grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.grd.Pager = PagingInfo1
        Me.grd.PagerEnabled = False
        Me.grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Swirl
        Me.grd.RowIndicatorCondition_Black = -1
        Me.grd.RowIndicatorCondition_Blue = -1
        Me.grd.RowIndicatorCondition_BlueDark = -1
        Me.grd.RowIndicatorCondition_BlueLight = -1
        Me.grd.RowIndicatorCondition_Gray = -1
        Me.grd.RowIndicatorCondition_GrayDark = -1
        Me.grd.RowIndicatorCondition_GrayLight = -1
        Me.grd.RowIndicatorCondition_Green = -1
        Me.grd.RowIndicatorCondition_GreenLight = -1
        Me.grd.RowIndicatorCondition_Red = -1
        Me.grd.RowIndicatorCondition_RedCrimson = -1
        Me.grd.RowIndicatorCondition_RedDark = -1
        Me.grd.RowIndicatorCondition_RedLight = -1
        Me.grd.RowIndicatorCondition_White = -1
        Me.grd.RowIndicatorCondition_Yelow = -1
        Me.grd.RowIndicatorCondition_YelowDark = -1
        Me.grd.RowIndicatorCondition_YelowLight = -1
        Me.grd.RowIndicatorEnabled = False
        Me.grd.RowIndicatorFieldData = ""
        Me.grd.SetDataReadOnly = True
        Me.grd.Size = New System.Drawing.Size(994, 502)
        Me.grd.StyleSetName = "gridstyle1"
        Me.grd.TabIndex = 7
        Me.grd.Text = "IxleZaGrid1"
        Me.grd.ViewAddButton = False
        '
        'SeznamDatum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Controls.Add(Me._SeznamDatum_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._SeznamDatum_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._SeznamDatum_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._SeznamDatum_Toolbars_Dock_Area_Top)
        Me.Name = "SeznamDatum"
        Me.Size = New System.Drawing.Size(994, 578)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _SeznamDatum_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _SeznamDatum_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _SeznamDatum_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _SeznamDatum_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents grd As Core.IxleZaGrid
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption

End Class
