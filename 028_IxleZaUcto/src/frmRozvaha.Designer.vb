<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRozvaha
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRozvaha))
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.InfoLabel1 = New Core.InfoLabel
        Me.pnResultGrid = New System.Windows.Forms.Panel
        Me.Grd = New Core.IxleZaGrid
        Me._pnResultGrid_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._pnResultGrid_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._pnResultGrid_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._pnResultGrid_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.chkSrovantelnyRok = New Ixleza.Controls.IStandardCheckBox
        Me.btnEdit = New Ixleza.Controls.NButton(Me.components)
        Me.btnVytvorit = New Ixleza.Controls.NButton(Me.components)
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.CboRokMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.OptRok = New Ixleza.Controls.IStandardOption
        Me.Label10 = New Ixleza.Controls.ILabel
        Me.DT_Do = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.ChkStredisko = New Ixleza.Controls.IStandardCheckBox
        Me.DT_Od = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.CboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.OptMesic = New Ixleza.Controls.IStandardOption
        Me.CboRok = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.OptDatum = New Ixleza.Controls.IStandardOption
        Me.PGSub = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.lblImportInfo = New Ixleza.Controls.ILabel
        Me.PGMain = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.pnProgress = New System.Windows.Forms.Panel
        Me.pnOptions = New System.Windows.Forms.Panel
        Me.pnMenu = New System.Windows.Forms.Panel
        Me.pnResultGrid.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSrovantelnyRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboRokMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Do, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboRok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnProgress.SuspendLayout()
        Me.pnOptions.SuspendLayout()
        Me.pnMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Glowing
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 25)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(668, 22)
        Me.InfoLabel1.TabIndex = 234
        Me.InfoLabel1.UnlockButton = False
        '
        'pnResultGrid
        '
        Me.pnResultGrid.Controls.Add(Me.Grd)
        Me.pnResultGrid.Controls.Add(Me.InfoLabel1)
        Me.pnResultGrid.Controls.Add(Me._pnResultGrid_Toolbars_Dock_Area_Right)
        Me.pnResultGrid.Controls.Add(Me._pnResultGrid_Toolbars_Dock_Area_Left)
        Me.pnResultGrid.Controls.Add(Me._pnResultGrid_Toolbars_Dock_Area_Bottom)
        Me.pnResultGrid.Controls.Add(Me._pnResultGrid_Toolbars_Dock_Area_Top)
        Me.pnResultGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnResultGrid.Location = New System.Drawing.Point(381, 42)
        Me.pnResultGrid.Name = "pnResultGrid"
        Me.pnResultGrid.Size = New System.Drawing.Size(668, 515)
        Me.pnResultGrid.TabIndex = 243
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
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultPageSize = 10000
        UltraGridBand1.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        UltraGridBand1.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.FilterDropDownButtonImageActive = CType(resources.GetObject("Grd.DisplayLayout.FilterDropDownButtonImageActive"), System.Drawing.Image)
        Me.Grd.DisplayLayout.InterBandSpacing = 10
        Me.Grd.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.RowSelectorWidth = 12
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Me.Grd.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Grd.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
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
        Me.Grd.Location = New System.Drawing.Point(0, 47)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Clock24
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
        Me.Grd.Size = New System.Drawing.Size(668, 468)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 229
        Me.Grd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.ViewAddButton = False
        '
        '_pnResultGrid_Toolbars_Dock_Area_Right
        '
        Me._pnResultGrid_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnResultGrid_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._pnResultGrid_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnResultGrid_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnResultGrid_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(668, 25)
        Me._pnResultGrid_Toolbars_Dock_Area_Right.Name = "_pnResultGrid_Toolbars_Dock_Area_Right"
        Me._pnResultGrid_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 490)
        Me._pnResultGrid_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.pnResultGrid
        Me.UltraToolbarsManager1.LockToolbars = True
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, PopupMenuTool1})
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Appearance1.Image = My.Resources.Resources.Save_Move_Up
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool3.SharedPropsInternal.Caption = "Export"
        Appearance2.Image = My.Resources.Resources.Printer_16
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool4.SharedPropsInternal.Caption = "Tisk"
        PopupMenuTool2.SharedPropsInternal.Caption = "mn_PopUp"
        PopupMenuTool2.SharedPropsInternal.Visible = False
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4, PopupMenuTool2})
        '
        '_pnResultGrid_Toolbars_Dock_Area_Left
        '
        Me._pnResultGrid_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnResultGrid_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._pnResultGrid_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnResultGrid_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnResultGrid_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._pnResultGrid_Toolbars_Dock_Area_Left.Name = "_pnResultGrid_Toolbars_Dock_Area_Left"
        Me._pnResultGrid_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 490)
        Me._pnResultGrid_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnResultGrid_Toolbars_Dock_Area_Bottom
        '
        Me._pnResultGrid_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnResultGrid_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._pnResultGrid_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnResultGrid_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnResultGrid_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 515)
        Me._pnResultGrid_Toolbars_Dock_Area_Bottom.Name = "_pnResultGrid_Toolbars_Dock_Area_Bottom"
        Me._pnResultGrid_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(668, 0)
        Me._pnResultGrid_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnResultGrid_Toolbars_Dock_Area_Top
        '
        Me._pnResultGrid_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnResultGrid_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._pnResultGrid_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnResultGrid_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnResultGrid_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnResultGrid_Toolbars_Dock_Area_Top.Name = "_pnResultGrid_Toolbars_Dock_Area_Top"
        Me._pnResultGrid_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(668, 25)
        Me._pnResultGrid_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.Location = New System.Drawing.Point(375, 42)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 0
        Me.UltraSplitter1.Size = New System.Drawing.Size(6, 515)
        Me.UltraSplitter1.TabIndex = 242
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Rozvaha"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = Nothing
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1049, 42)
        Me.ICaptionEditForm1.TabIndex = 241
        '
        'chkSrovantelnyRok
        '
        Me.chkSrovantelnyRok.AutoTranslate = True
        Me.chkSrovantelnyRok.Location = New System.Drawing.Point(188, 34)
        Me.chkSrovantelnyRok.Name = "chkSrovantelnyRok"
        Me.chkSrovantelnyRok.Size = New System.Drawing.Size(181, 20)
        Me.chkSrovantelnyRok.TabIndex = 310
        Me.chkSrovantelnyRok.Text = "Srovnatelné předchozí období"
        '
        'btnEdit
        '
        Appearance3.BackColor = System.Drawing.Color.LightGray
        Appearance3.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance3.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20Bright
        Appearance3.BorderColor = System.Drawing.Color.DarkGray
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.Image = My.Resources.Resources.Pen_16
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.btnEdit.Appearance = Appearance3
        Me.btnEdit.AutoTranslate = True
        Me.btnEdit.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnEdit.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnEdit.Checked = False
        Appearance4.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance4.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.btnEdit.HotTrackAppearance = Appearance4
        Me.btnEdit.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnEdit.Location = New System.Drawing.Point(100, 245)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(121, 29)
        Me.btnEdit.TabIndex = 309
        Me.btnEdit.Text = "Upravit výkaz"
        Me.btnEdit.UseAppStyling = False
        Me.btnEdit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnEdit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnVytvorit
        '
        Appearance5.BackColor = System.Drawing.Color.LightGray
        Appearance5.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance5.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20Bright
        Appearance5.BorderColor = System.Drawing.Color.DarkGray
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.Image = My.Resources.Resources.play_16
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.btnVytvorit.Appearance = Appearance5
        Me.btnVytvorit.AutoTranslate = True
        Me.btnVytvorit.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnVytvorit.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnVytvorit.Checked = False
        Appearance6.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance6.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance6.ForeColor = System.Drawing.Color.White
        Me.btnVytvorit.HotTrackAppearance = Appearance6
        Me.btnVytvorit.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnVytvorit.Location = New System.Drawing.Point(227, 245)
        Me.btnVytvorit.Name = "btnVytvorit"
        Me.btnVytvorit.Size = New System.Drawing.Size(121, 29)
        Me.btnVytvorit.TabIndex = 7
        Me.btnVytvorit.Text = "Vytvořit výkaz"
        Me.btnVytvorit.UseAppStyling = False
        Me.btnVytvorit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnVytvorit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label2
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance7
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(30, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 20)
        Me.Label2.TabIndex = 308
        Me.Label2.Tag = "<LS:519#>"
        Me.Label2.Text = "Rok :"
        '
        'CboRokMesic
        '
        Me.CboRokMesic.AutoSize = False
        Me.CboRokMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboRokMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.CboRokMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboRokMesic.Location = New System.Drawing.Point(100, 86)
        Me.CboRokMesic.Name = "CboRokMesic"
        Me.CboRokMesic.Size = New System.Drawing.Size(86, 20)
        Me.CboRokMesic.TabIndex = 306
        '
        'Label7
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.Label7.Appearance = Appearance8
        Me.Label7.AutoTranslate = True
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(30, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 20)
        Me.Label7.TabIndex = 303
        Me.Label7.Tag = "<LS:518#>"
        Me.Label7.Text = "Rok :"
        '
        'Label8
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.Label8.Appearance = Appearance9
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(186, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 20)
        Me.Label8.TabIndex = 305
        Me.Label8.Tag = "<LS:521#>"
        Me.Label8.Text = "měsíc :"
        '
        'Label9
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance10
        Me.Label9.AutoTranslate = True
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(30, 138)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 21)
        Me.Label9.TabIndex = 294
        Me.Label9.Tag = "<LS:520#>"
        Me.Label9.Text = "Datum od :"
        '
        'OptRok
        '
        Me.OptRok.AutoTranslate = True
        Me.OptRok.Checked = True
        Me.OptRok.Location = New System.Drawing.Point(17, 9)
        Me.OptRok.Name = "OptRok"
        Me.OptRok.Size = New System.Drawing.Size(331, 20)
        Me.OptRok.TabIndex = 299
        Me.OptRok.TabStop = True
        Me.OptRok.Tag = "<LS:514#>"
        Me.OptRok.Text = "Za vybraný účetní rok"
        '
        'Label10
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.Label10.Appearance = Appearance11
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(188, 138)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 21)
        Me.Label10.TabIndex = 297
        Me.Label10.Tag = "<LS:522#>"
        Me.Label10.Text = "Datum do :"
        '
        'DT_Do
        '
        Me.DT_Do.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.DT_Do.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.DT_Do.DateButtons.Add(DateButton1)
        Me.DT_Do.Location = New System.Drawing.Point(258, 138)
        Me.DT_Do.Name = "DT_Do"
        Me.DT_Do.NonAutoSizeHeight = 23
        Me.DT_Do.Size = New System.Drawing.Size(90, 21)
        Me.DT_Do.TabIndex = 298
        Me.DT_Do.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'ChkStredisko
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.ChkStredisko.Appearance = Appearance12
        Me.ChkStredisko.AutoTranslate = True
        Me.ChkStredisko.BackColor = System.Drawing.Color.Transparent
        Me.ChkStredisko.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkStredisko.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkStredisko.Location = New System.Drawing.Point(28, 182)
        Me.ChkStredisko.Name = "ChkStredisko"
        Me.ChkStredisko.Size = New System.Drawing.Size(158, 20)
        Me.ChkStredisko.TabIndex = 296
        Me.ChkStredisko.Tag = ""
        Me.ChkStredisko.Text = "Jen vybrané středisko"
        '
        'DT_Od
        '
        Me.DT_Od.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.DT_Od.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.DT_Od.DateButtons.Add(DateButton2)
        Me.DT_Od.Location = New System.Drawing.Point(100, 138)
        Me.DT_Od.Name = "DT_Od"
        Me.DT_Od.NonAutoSizeHeight = 23
        Me.DT_Od.Size = New System.Drawing.Size(86, 21)
        Me.DT_Od.TabIndex = 295
        Me.DT_Od.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'CboStredisko
        '
        Me.CboStredisko.AutoSize = False
        Me.CboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboStredisko.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.CboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboStredisko.Location = New System.Drawing.Point(192, 182)
        Me.CboStredisko.Name = "CboStredisko"
        Me.CboStredisko.Size = New System.Drawing.Size(156, 20)
        Me.CboStredisko.TabIndex = 307
        '
        'CboMesic
        '
        Me.CboMesic.AutoSize = False
        Me.CboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.CboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboMesic.Location = New System.Drawing.Point(258, 86)
        Me.CboMesic.Name = "CboMesic"
        Me.CboMesic.Size = New System.Drawing.Size(90, 20)
        Me.CboMesic.TabIndex = 304
        '
        'OptMesic
        '
        Me.OptMesic.AutoTranslate = True
        Me.OptMesic.Location = New System.Drawing.Point(17, 60)
        Me.OptMesic.Name = "OptMesic"
        Me.OptMesic.Size = New System.Drawing.Size(331, 20)
        Me.OptMesic.TabIndex = 300
        Me.OptMesic.Tag = ""
        Me.OptMesic.Text = "Za vybraný účetní měsíc (bez počátečního stavu)"
        '
        'CboRok
        '
        Me.CboRok.AutoSize = False
        Me.CboRok.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboRok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.CboRok.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboRok.Location = New System.Drawing.Point(100, 34)
        Me.CboRok.Name = "CboRok"
        Me.CboRok.Size = New System.Drawing.Size(86, 20)
        Me.CboRok.TabIndex = 302
        '
        'OptDatum
        '
        Me.OptDatum.AutoTranslate = True
        Me.OptDatum.Location = New System.Drawing.Point(17, 112)
        Me.OptDatum.Name = "OptDatum"
        Me.OptDatum.Size = New System.Drawing.Size(331, 20)
        Me.OptDatum.TabIndex = 301
        Me.OptDatum.Tag = ""
        Me.OptDatum.Text = "Za rozsah data (bez počátečního stavu)"
        '
        'PGSub
        '
        Me.PGSub.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.PGSub.Appearance = Appearance13
        Me.PGSub.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance14.BackColor = System.Drawing.Color.Gold
        Appearance14.BackColor2 = System.Drawing.Color.DarkOrange
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassTop50
        Me.PGSub.FillAppearance = Appearance14
        Me.PGSub.Location = New System.Drawing.Point(17, 58)
        Me.PGSub.Name = "PGSub"
        Me.PGSub.Size = New System.Drawing.Size(340, 19)
        Me.PGSub.TabIndex = 10021
        Me.PGSub.Text = "[Formatted]"
        Me.PGSub.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.PGSub.Value = 70
        '
        'lblImportInfo
        '
        Me.lblImportInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.ForeColor = System.Drawing.Color.Black
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance15
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(17, 12)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(340, 20)
        Me.lblImportInfo.TabIndex = 10020
        Me.lblImportInfo.Tag = ""
        Me.lblImportInfo.Text = "Číslo skupiny :"
        '
        'PGMain
        '
        Me.PGMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.PGMain.Appearance = Appearance16
        Me.PGMain.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance17.BackColor = System.Drawing.Color.Gold
        Appearance17.BackColor2 = System.Drawing.Color.DarkOrange
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassTop50
        Me.PGMain.FillAppearance = Appearance17
        Me.PGMain.Location = New System.Drawing.Point(17, 36)
        Me.PGMain.Name = "PGMain"
        Me.PGMain.Size = New System.Drawing.Size(340, 19)
        Me.PGMain.TabIndex = 10019
        Me.PGMain.Text = "[Formatted]"
        Me.PGMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.PGMain.Value = 70
        '
        'pnProgress
        '
        Me.pnProgress.Controls.Add(Me.PGSub)
        Me.pnProgress.Controls.Add(Me.lblImportInfo)
        Me.pnProgress.Controls.Add(Me.PGMain)
        Me.pnProgress.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnProgress.Location = New System.Drawing.Point(0, 290)
        Me.pnProgress.Name = "pnProgress"
        Me.pnProgress.Size = New System.Drawing.Size(375, 94)
        Me.pnProgress.TabIndex = 10023
        Me.pnProgress.Visible = False
        '
        'pnOptions
        '
        Me.pnOptions.Controls.Add(Me.chkSrovantelnyRok)
        Me.pnOptions.Controls.Add(Me.btnEdit)
        Me.pnOptions.Controls.Add(Me.btnVytvorit)
        Me.pnOptions.Controls.Add(Me.Label2)
        Me.pnOptions.Controls.Add(Me.CboRokMesic)
        Me.pnOptions.Controls.Add(Me.Label7)
        Me.pnOptions.Controls.Add(Me.Label8)
        Me.pnOptions.Controls.Add(Me.Label9)
        Me.pnOptions.Controls.Add(Me.OptRok)
        Me.pnOptions.Controls.Add(Me.Label10)
        Me.pnOptions.Controls.Add(Me.DT_Do)
        Me.pnOptions.Controls.Add(Me.ChkStredisko)
        Me.pnOptions.Controls.Add(Me.DT_Od)
        Me.pnOptions.Controls.Add(Me.CboStredisko)
        Me.pnOptions.Controls.Add(Me.CboMesic)
        Me.pnOptions.Controls.Add(Me.OptMesic)
        Me.pnOptions.Controls.Add(Me.CboRok)
        Me.pnOptions.Controls.Add(Me.OptDatum)
        Me.pnOptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnOptions.Location = New System.Drawing.Point(0, 0)
        Me.pnOptions.Name = "pnOptions"
        Me.pnOptions.Size = New System.Drawing.Size(375, 290)
        Me.pnOptions.TabIndex = 10022
        '
        'pnMenu
        '
        Me.pnMenu.BackColor = System.Drawing.Color.Gainsboro
        Me.pnMenu.Controls.Add(Me.pnProgress)
        Me.pnMenu.Controls.Add(Me.pnOptions)
        Me.pnMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnMenu.Location = New System.Drawing.Point(0, 42)
        Me.pnMenu.Name = "pnMenu"
        Me.pnMenu.Size = New System.Drawing.Size(375, 515)
        Me.pnMenu.TabIndex = 240
        '
        'frmRozvaha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1049, 557)
        Me.Controls.Add(Me.pnResultGrid)
        Me.Controls.Add(Me.UltraSplitter1)
        Me.Controls.Add(Me.pnMenu)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "frmRozvaha"
        Me.Text = "Rozvaha"
        Me.pnResultGrid.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSrovantelnyRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboRokMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Do, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboRok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnProgress.ResumeLayout(False)
        Me.pnOptions.ResumeLayout(False)
        Me.pnOptions.PerformLayout()
        Me.pnMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents pnResultGrid As System.Windows.Forms.Panel
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents _pnResultGrid_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _pnResultGrid_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnResultGrid_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnResultGrid_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents chkSrovantelnyRok As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnEdit As Ixleza.Controls.NButton
    Friend WithEvents btnVytvorit As Ixleza.Controls.NButton
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Public WithEvents CboRokMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents OptRok As Ixleza.Controls.IStandardOption
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents DT_Do As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents ChkStredisko As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents DT_Od As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents CboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents OptMesic As Ixleza.Controls.IStandardOption
    Public WithEvents CboRok As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents OptDatum As Ixleza.Controls.IStandardOption
    Friend WithEvents PGSub As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents PGMain As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents pnProgress As System.Windows.Forms.Panel
    Friend WithEvents pnOptions As System.Windows.Forms.Panel
    Friend WithEvents pnMenu As System.Windows.Forms.Panel

End Class
