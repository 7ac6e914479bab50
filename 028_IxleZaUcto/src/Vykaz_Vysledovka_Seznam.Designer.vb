<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Vykaz_Vysledovka_Seznam
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents _Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ID")
        Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Obdobi")
        Dim UltraDataColumn3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Sestavil")
        Dim UltraDataColumn4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Datum")
        Dim UltraDataColumn5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Text")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Definice")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Definice")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Vykaz_Vysledovka_Seznam))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DIC", 816464711)
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DR", 816464712)
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim ID_Column2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Obdobi_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Obdobi")
        Dim Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Sestavil_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sestavil")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Datum_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Text As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Text")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PagingInfo3 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Grd = New Core.IxleZaGrid()
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraDataSource1
        '
        Me.UltraDataSource1.Band.Columns.AddRange(New Object() {UltraDataColumn1, UltraDataColumn2, UltraDataColumn3, UltraDataColumn4, UltraDataColumn5})
        '
        '_Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Top
        '
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Top.Name = "_Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Top"
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(340, 25)
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.LockToolbars = True
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, PopupMenuTool1})
        UltraToolbar1.Settings.ToolDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Appearance4.Image = My.Resources.Resources.Edit
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool5.SharedPropsInternal.Caption = "Otevřít"
        Appearance3.Image = My.Resources.Resources.Export
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool6.SharedPropsInternal.Caption = "Export"
        Appearance5.Image = My.Resources.Resources._New
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool7.SharedPropsInternal.Caption = "Nová"
        Appearance6.Image = My.Resources.Resources.Delete
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool8.SharedPropsInternal.Caption = "Odstranit"
        PopupMenuTool2.SharedPropsInternal.Caption = "mnPopUp"
        PopupMenuTool2.SharedPropsInternal.Visible = False
        ButtonTool11.InstanceProps.IsFirstInGroup = True
        ButtonTool12.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12})
        Appearance7.Image = My.Resources.Resources.RefreshB_16
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool13.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool14.SharedPropsInternal.Caption = "Definice"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, PopupMenuTool2, ButtonTool13, ButtonTool14})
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
        Me.Grd.DataSource = Me.UltraDataSource1
        Me.Grd.DefaultPageSize = 10000
        Appearance12.Image = resources.GetObject("Appearance1.Image")
        Appearance13.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.Grd.DisplayLayout.Appearances.Add(Appearance12)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance13)
        Band0.CardSettings.Style = Infragistics.Win.UltraWinGrid.CardStyle.VariableHeight
        Band0.ColHeaderLines = 2
        ID_Column2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance16.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        ID_Column2.Header.Appearance = Appearance16
        ID_Column2.Header.VisiblePosition = 0
        ID_Column2.Hidden = True
        Obdobi_Column.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Obdobi_Column.Header.Appearance = Appearance
        Obdobi_Column.Header.VisiblePosition = 1
        Obdobi_Column.RowLayoutColumnInfo.OriginX = 2
        Obdobi_Column.RowLayoutColumnInfo.OriginY = 0
        Obdobi_Column.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(51, 0)
        Obdobi_Column.RowLayoutColumnInfo.SpanX = 6
        Obdobi_Column.RowLayoutColumnInfo.SpanY = 2
        Sestavil_Column.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Sestavil_Column.Header.Appearance = Appearance1
        Sestavil_Column.Header.VisiblePosition = 3
        Sestavil_Column.RowLayoutColumnInfo.OriginX = 0
        Sestavil_Column.RowLayoutColumnInfo.OriginY = 2
        Sestavil_Column.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(81, 0)
        Sestavil_Column.RowLayoutColumnInfo.SpanX = 4
        Sestavil_Column.RowLayoutColumnInfo.SpanY = 2
        Datum_Column.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Datum_Column.Header.Appearance = Appearance2
        Datum_Column.Header.VisiblePosition = 2
        Datum_Column.RowLayoutColumnInfo.OriginX = 4
        Datum_Column.RowLayoutColumnInfo.OriginY = 2
        Datum_Column.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(25, 0)
        Datum_Column.RowLayoutColumnInfo.SpanX = 2
        Datum_Column.RowLayoutColumnInfo.SpanY = 2
        Text.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance14.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Text.Header.Appearance = Appearance14
        Text.Header.VisiblePosition = 4
        Text.RowLayoutColumnInfo.OriginX = 0
        Text.RowLayoutColumnInfo.OriginY = 0
        Text.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(32, 0)
        Text.RowLayoutColumnInfo.SpanX = 2
        Text.RowLayoutColumnInfo.SpanY = 2
        Band0.Columns.AddRange(New Object() {ID_Column2, Obdobi_Column, Sestavil_Column, Datum_Column, Text})
        Band0.IndentationGroupByRow = 25
        Band0.Override.AllowRowLayoutCellSizing = CType(1, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Band0.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.Grd.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Grd.DisplayLayout.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.FilterDropDownButtonImageActive = CType(resources.GetObject("Grd.DisplayLayout.FilterDropDownButtonImageActive"), System.Drawing.Image)
        Me.Grd.DisplayLayout.InterBandSpacing = 10
        Me.Grd.DisplayLayout.MaxColScrollRegions = 1
        Me.Grd.DisplayLayout.MaxRowScrollRegions = 1
        Me.Grd.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = CType(1, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = CType(2, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooterCaption = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryValue = CType(2, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grd.DisplayLayout.Override.FilterComparisonStyle = CType(1, Infragistics.Win.UltraWinGrid.FilterComparisonStyle)
        Me.Grd.DisplayLayout.Override.FilterComparisonType = CType(1, Infragistics.Win.UltraWinGrid.FilterComparisonType)
        Me.Grd.DisplayLayout.Override.FilterEvaluationTrigger = Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger.OnCellValueChange
        Me.Grd.DisplayLayout.Override.FilterOperatorDefaultValue = CType(15, Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue)
        Me.Grd.DisplayLayout.Override.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button
        Me.Grd.DisplayLayout.Override.GroupBySummaryDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle)
        Appearance15.ForeColor = System.Drawing.Color.White
        Appearance15.TextHAlignAsString = "Right"
        Me.Grd.DisplayLayout.Override.GroupBySummaryValueAppearance = Appearance15
        Me.Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.Grd.DisplayLayout.Override.NullText = ""
        Me.Grd.DisplayLayout.Override.RowFilterAction = Infragistics.Win.UltraWinGrid.RowFilterAction.HideFilteredOutRows
        Me.Grd.DisplayLayout.Override.RowFilterMode = Infragistics.Win.UltraWinGrid.RowFilterMode.AllRowsInBand
        Me.Grd.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.RowSelectorWidth = 12
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Me.Grd.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.Grd.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Grd.DisplayLayout.RowConnectorStyle = CType(4, Infragistics.Win.UltraWinGrid.RowConnectorStyle)
        Me.Grd.DisplayLayout.ScrollBounds = CType(0, Infragistics.Win.UltraWinGrid.ScrollBounds)
        Me.Grd.DisplayLayout.UseFixedHeaders = True
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 25)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo3.ColumnForCount = "ID"
        PagingInfo3.ColumnSortOver = "Kod_Zbozi"
        PagingInfo3.CurrentPageIndex = 1
        PagingInfo3.PageSize = 10000
        PagingInfo3.Rows = 0
        Me.Grd.Pager = PagingInfo3
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.SplashScreen
        Me.Grd.RowIndicatorCondition_Black = CType(-1, Long)
        Me.Grd.RowIndicatorCondition_Blue = CType(-1, Long)
        Me.Grd.RowIndicatorCondition_BlueDark = CType(-1, Long)
        Me.Grd.RowIndicatorCondition_BlueLight = CType(-1, Long)
        Me.Grd.RowIndicatorCondition_Gray = CType(-1, Long)
        Me.Grd.RowIndicatorCondition_GrayDark = CType(-1, Long)
        Me.Grd.RowIndicatorCondition_GrayLight = CType(-1, Long)
        Me.Grd.RowIndicatorCondition_Green = CType(-1, Long)
        Me.Grd.RowIndicatorCondition_GreenLight = CType(-1, Long)
        Me.Grd.RowIndicatorCondition_Red = CType(-1, Long)
        Me.Grd.RowIndicatorCondition_RedCrimson = CType(-1, Long)
        Me.Grd.RowIndicatorCondition_RedDark = CType(-1, Long)
        Me.Grd.RowIndicatorCondition_RedLight = CType(-1, Long)
        Me.Grd.RowIndicatorCondition_White = CType(-1, Long)
        Me.Grd.RowIndicatorCondition_Yelow = CType(-1, Long)
        Me.Grd.RowIndicatorCondition_YelowDark = CType(-1, Long)
        Me.Grd.RowIndicatorCondition_YelowLight = CType(-1, Long)
        Me.Grd.RowIndicatorEnabled = False
        Me.Grd.RowIndicatorFieldData = ""
        Me.Grd.SetDataReadOnly = True
        Me.Grd.Size = New System.Drawing.Size(340, 251)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 208
        Me.Grd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.ViewAddButton = False
        '
        '_Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Bottom
        '
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 276)
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Bottom.Name = "_Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Bottom"
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(340, 0)
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Left
        '
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Left.Name = "_Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Left"
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 251)
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Right
        '
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(340, 25)
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Right.Name = "_Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Right"
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 251)
        Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Vykaz_Vysledovka_Seznam
        '
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Vykaz_Rozvaha_Seznam_Toolbars_Dock_Area_Top)
        Me.Name = "Vykaz_Vysledovka_Seznam"
        Me.Size = New System.Drawing.Size(340, 276)
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
