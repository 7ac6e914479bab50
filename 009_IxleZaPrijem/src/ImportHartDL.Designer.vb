<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportHartDL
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportHartDL))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim CheckAll1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CheckAll")
        Dim UnCheckAll1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UnCheckAll")
        Dim CheckSelected1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CheckSelected")
        Dim UnCheckSelected1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UnCheckSelected")
        Dim All As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim CheckAll3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CheckAll")
        Dim UnCheckAll3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UnCheckAll")
        Dim CheckSelected3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CheckSelected")
        Dim UnCheckSelected3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UnCheckSelected")
        Dim CheckAll2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CheckAll")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UnCheckAll2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UnCheckAll")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CheckSelected2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CheckSelected")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UnCheckSelected2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UnCheckSelected")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel
        Me.ClientArea_Fill_Panel_1_2 = New Infragistics.Win.Misc.UltraPanel
        Me.ClientArea_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.grd = New Core.IxleZaGrid
        Me.AxGridInfo1 = New Core.AXGridInfo
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me._ClientArea_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._ClientArea_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ClientArea_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ClientArea_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraPanel3 = New Infragistics.Win.Misc.UltraPanel
        Me.txtFilePath = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.nm_KurzDPH = New Ixleza.Controls.INumericEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.nm_Kurz = New Ixleza.Controls.INumericEditor
        Me.CboMena1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblSlevaProc = New Ixleza.Controls.ILabel
        Me.ChkBezDPH = New Ixleza.Controls.IStandardCheckBox
        Me.btnGetEdiOnline = New Ixleza.Controls.IStandardButton
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.CboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label29 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtResult = New Ixleza.Controls.ITextEditor
        Me.Main = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.chkOtevritNove = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnClose = New Ixleza.Controls.IStandardButton
        Me.btn_ImportStart = New Ixleza.Controls.IStandardButton
        Me.IxlezaCaptionForm1 = New Core.IxlezaCaptionForm
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        Me.ClientArea_Fill_Panel_1_2.ClientArea.SuspendLayout()
        Me.ClientArea_Fill_Panel_1_2.SuspendLayout()
        Me.ClientArea_Fill_Panel.ClientArea.SuspendLayout()
        Me.ClientArea_Fill_Panel.SuspendLayout()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel3.ClientArea.SuspendLayout()
        Me.UltraPanel3.SuspendLayout()
        CType(Me.txtFilePath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_KurzDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMena1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkBezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.txtResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Main.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.chkOtevritNove, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraPanel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(625, 398)
        '
        'UltraPanel1
        '
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraPanel2)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraPanel3)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(625, 398)
        Me.UltraPanel1.TabIndex = 448
        '
        'UltraPanel2
        '
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.ClientArea_Fill_Panel_1_2)
        Me.UltraPanel2.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Left)
        Me.UltraPanel2.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Right)
        Me.UltraPanel2.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Bottom)
        Me.UltraPanel2.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Top)
        Me.UltraPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel2.Location = New System.Drawing.Point(0, 152)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(625, 246)
        Me.UltraPanel2.TabIndex = 448
        '
        'ClientArea_Fill_Panel_1_2
        '
        '
        'ClientArea_Fill_Panel_1_2.ClientArea
        '
        Me.ClientArea_Fill_Panel_1_2.ClientArea.Controls.Add(Me.ClientArea_Fill_Panel)
        Me.ClientArea_Fill_Panel_1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientArea_Fill_Panel_1_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientArea_Fill_Panel_1_2.Location = New System.Drawing.Point(0, 25)
        Me.ClientArea_Fill_Panel_1_2.Name = "ClientArea_Fill_Panel_1_2"
        Me.ClientArea_Fill_Panel_1_2.Size = New System.Drawing.Size(625, 221)
        Me.ClientArea_Fill_Panel_1_2.TabIndex = 0
        '
        'ClientArea_Fill_Panel
        '
        '
        'ClientArea_Fill_Panel.ClientArea
        '
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.grd)
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo1)
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel3)
        Me.ClientArea_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientArea_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientArea_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.ClientArea_Fill_Panel.Name = "ClientArea_Fill_Panel"
        Me.ClientArea_Fill_Panel.Size = New System.Drawing.Size(625, 221)
        Me.ClientArea_Fill_Panel.TabIndex = 0
        '
        'grd
        '
        Me.grd.AddButtonText = "Nová položka"
        Me.grd.ApprovingAutoCheck = False
        Me.grd.ApprovingFieldDocument = ""
        Me.grd.ApprovingFieldIndicator = ""
        Me.grd.ApprovingVisibleFields = CType(resources.GetObject("grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.grd.AutoClipboard = True
        Me.grd.AutoTranslate = True
        Me.grd.CommandTimeout = 600000
        Me.grd.DefaultClipboardColumn = ""
        Me.grd.DefaultPageSize = 30000
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.HoldSelection = True
        Me.grd.iAdapter1 = Nothing
        Me.grd.iAdapter2 = Nothing
        Me.grd.iChildColumn = ""
        Me.grd.iDataSet = Nothing
        Me.grd.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.grd.InfoPanelForeColor = System.Drawing.Color.DimGray
        Me.grd.iParentColumn = ""
        Me.grd.iQryLevel1 = ""
        Me.grd.iQryLevel2 = ""
        Me.grd.IsSuspended = False
        Me.grd.Location = New System.Drawing.Point(0, 1)
        Me.grd.Name = "grd"
        Me.grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.grd.Pager = PagingInfo1
        Me.grd.PagerEnabled = False
        Me.grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.NoIndicator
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
        Me.grd.Size = New System.Drawing.Size(625, 198)
        Me.grd.StyleSetName = "gridstyle1"
        Me.grd.TabIndex = 443
        Me.grd.Text = "IxleZaGrid1"
        Me.grd.ViewAddButton = False
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 199)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(625, 22)
        Me.AxGridInfo1.TabIndex = 444
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'UltraLabel3
        '
        Appearance2.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance2.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.UltraLabel3.Appearance = Appearance2
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(625, 1)
        Me.UltraLabel3.TabIndex = 445
        Me.UltraLabel3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_ClientArea_Toolbars_Dock_Area_Left
        '
        Me._ClientArea_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._ClientArea_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ClientArea_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._ClientArea_Toolbars_Dock_Area_Left.Name = "_ClientArea_Toolbars_Dock_Area_Left"
        Me._ClientArea_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 221)
        Me._ClientArea_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.UltraPanel2.ClientArea
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        CheckSelected1.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {CheckAll1, UnCheckAll1, CheckSelected1, UnCheckSelected1})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        All.SharedPropsInternal.Caption = "PopupMenuTool1"
        CheckSelected3.InstanceProps.IsFirstInGroup = True
        All.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {CheckAll3, UnCheckAll3, CheckSelected3, UnCheckSelected3})
        Appearance28.Image = My.Resources.expand_16
        CheckAll2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
        CheckAll2.SharedPropsInternal.Caption = "Označit vše"
        CheckAll2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance30.Image = My.Resources.collapse_16
        UnCheckAll2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        UnCheckAll2.SharedPropsInternal.Caption = "Odznačit vše"
        UnCheckAll2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance3.Image = My.Resources.expand_16
        CheckSelected2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        CheckSelected2.SharedPropsInternal.Caption = "Označit vybrané"
        CheckSelected2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance24.Image = My.Resources.collapse_16
        UnCheckSelected2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        UnCheckSelected2.SharedPropsInternal.Caption = "Odznačit vybrané"
        UnCheckSelected2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {All, CheckAll2, UnCheckAll2, CheckSelected2, UnCheckSelected2})
        '
        '_ClientArea_Toolbars_Dock_Area_Right
        '
        Me._ClientArea_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._ClientArea_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ClientArea_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(625, 25)
        Me._ClientArea_Toolbars_Dock_Area_Right.Name = "_ClientArea_Toolbars_Dock_Area_Right"
        Me._ClientArea_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 221)
        Me._ClientArea_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ClientArea_Toolbars_Dock_Area_Bottom
        '
        Me._ClientArea_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._ClientArea_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ClientArea_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 246)
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Name = "_ClientArea_Toolbars_Dock_Area_Bottom"
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(625, 0)
        Me._ClientArea_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ClientArea_Toolbars_Dock_Area_Top
        '
        Me._ClientArea_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._ClientArea_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ClientArea_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ClientArea_Toolbars_Dock_Area_Top.Name = "_ClientArea_Toolbars_Dock_Area_Top"
        Me._ClientArea_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(625, 25)
        Me._ClientArea_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraPanel3
        '
        Appearance25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraPanel3.Appearance = Appearance25
        '
        'UltraPanel3.ClientArea
        '
        Me.UltraPanel3.ClientArea.Controls.Add(Me.txtFilePath)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.nm_KurzDPH)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.UltraLabel2)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.nm_Kurz)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.CboMena1)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.lblSlevaProc)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.ChkBezDPH)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.btnGetEdiOnline)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.UltraLabel5)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.CboStredisko)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.Label29)
        Me.UltraPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel3.Name = "UltraPanel3"
        Me.UltraPanel3.Size = New System.Drawing.Size(625, 152)
        Me.UltraPanel3.TabIndex = 449
        '
        'txtFilePath
        '
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.txtFilePath.Appearance = Appearance6
        Me.txtFilePath.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtFilePath.Location = New System.Drawing.Point(186, 17)
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.Size = New System.Drawing.Size(429, 19)
        Me.txtFilePath.TabIndex = 471
        '
        'UltraLabel1
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance7
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(30, 70)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(151, 18)
        Me.UltraLabel1.TabIndex = 470
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Měna dokladů:"
        '
        'nm_KurzDPH
        '
        Me.nm_KurzDPH.AcceptNegative = False
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.nm_KurzDPH.Appearance = Appearance5
        Me.nm_KurzDPH.AutoRound = False
        Me.nm_KurzDPH.AutoTranslate = True
        Me.nm_KurzDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_KurzDPH.FormatString = "##0.000000"
        Me.nm_KurzDPH.IsCurrencyEditor = False
        Me.nm_KurzDPH.Location = New System.Drawing.Point(186, 118)
        Me.nm_KurzDPH.MaskInput = "nnnn.nnnnnn"
        Me.nm_KurzDPH.Name = "nm_KurzDPH"
        Me.nm_KurzDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_KurzDPH.PromptChar = Global.Microsoft.VisualBasic.Chr(32)
        Me.nm_KurzDPH.Size = New System.Drawing.Size(86, 19)
        Me.nm_KurzDPH.TabIndex = 466
        Me.nm_KurzDPH.TabStop = False
        Me.nm_KurzDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance8
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(30, 118)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(151, 18)
        Me.UltraLabel2.TabIndex = 469
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Kurz (pro DPH):"
        '
        'nm_Kurz
        '
        Me.nm_Kurz.AcceptNegative = False
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kurz.Appearance = Appearance9
        Me.nm_Kurz.AutoRound = False
        Me.nm_Kurz.AutoTranslate = True
        Me.nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kurz.FormatString = "##0.000000"
        Me.nm_Kurz.IsCurrencyEditor = False
        Me.nm_Kurz.Location = New System.Drawing.Point(186, 94)
        Me.nm_Kurz.MaskInput = "nnnn.nnnnnn"
        Me.nm_Kurz.Name = "nm_Kurz"
        Me.nm_Kurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kurz.PromptChar = Global.Microsoft.VisualBasic.Chr(32)
        Me.nm_Kurz.Size = New System.Drawing.Size(86, 19)
        Me.nm_Kurz.TabIndex = 465
        Me.nm_Kurz.TabStop = False
        Me.nm_Kurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboMena1
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.CboMena1.Appearance = Appearance10
        Me.CboMena1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMena1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.CboMena1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMena1.Location = New System.Drawing.Point(186, 69)
        Me.CboMena1.Name = "CboMena1"
        Me.CboMena1.Size = New System.Drawing.Size(86, 19)
        Me.CboMena1.TabIndex = 464
        Me.CboMena1.TabStop = False
        Me.CboMena1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblSlevaProc
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblSlevaProc.Appearance = Appearance11
        Me.lblSlevaProc.AutoTranslate = True
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaProc.Location = New System.Drawing.Point(30, 94)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(151, 18)
        Me.lblSlevaProc.TabIndex = 468
        Me.lblSlevaProc.Tag = ""
        Me.lblSlevaProc.Text = "Kurz:"
        '
        'ChkBezDPH
        '
        Appearance20.TextHAlignAsString = "Left"
        Appearance20.TextVAlignAsString = "Middle"
        Me.ChkBezDPH.Appearance = Appearance20
        Me.ChkBezDPH.AutoTranslate = True
        Me.ChkBezDPH.BackColor = System.Drawing.Color.Transparent
        Me.ChkBezDPH.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkBezDPH.Location = New System.Drawing.Point(286, 119)
        Me.ChkBezDPH.Name = "ChkBezDPH"
        Me.ChkBezDPH.Size = New System.Drawing.Size(132, 18)
        Me.ChkBezDPH.TabIndex = 467
        Me.ChkBezDPH.TabStop = False
        Me.ChkBezDPH.Tag = "<LS:1062#>"
        Me.ChkBezDPH.Text = "Doklad bez DPH"
        '
        'btnGetEdiOnline
        '
        Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        Me.btnGetEdiOnline.Appearance = Appearance41
        Me.btnGetEdiOnline.AutoTranslate = True
        Me.btnGetEdiOnline.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnGetEdiOnline.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnGetEdiOnline.Location = New System.Drawing.Point(448, 44)
        Me.btnGetEdiOnline.Name = "btnGetEdiOnline"
        Me.btnGetEdiOnline.Size = New System.Drawing.Size(167, 42)
        Me.btnGetEdiOnline.TabIndex = 452
        Me.btnGetEdiOnline.Text = "Načíst data ze souboru "
        '
        'UltraLabel5
        '
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance21
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(30, 17)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(151, 21)
        Me.UltraLabel5.TabIndex = 460
        Me.UltraLabel5.Text = "Soubor k importu:"
        '
        'CboStredisko
        '
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.CboStredisko.Appearance = Appearance12
        Me.CboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboStredisko.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.CboStredisko.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.CboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboStredisko.Location = New System.Drawing.Point(186, 44)
        Me.CboStredisko.Name = "CboStredisko"
        Me.CboStredisko.Size = New System.Drawing.Size(232, 19)
        Me.CboStredisko.TabIndex = 453
        '
        'Label29
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.Label29.Appearance = Appearance13
        Me.Label29.AutoTranslate = True
        Me.Label29.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(30, 44)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(151, 18)
        Me.Label29.TabIndex = 454
        Me.Label29.Tag = ""
        Me.Label29.Text = "Importovat pro středisko:"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.txtResult)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(625, 398)
        '
        'txtResult
        '
        Me.txtResult.AutoTranslate = True
        Me.txtResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtResult.Location = New System.Drawing.Point(0, 0)
        Me.txtResult.Multiline = True
        Me.txtResult.Name = "txtResult"
        Me.txtResult.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResult.Size = New System.Drawing.Size(625, 398)
        Me.txtResult.TabIndex = 1
        '
        'Main
        '
        Me.Main.AutoTranslate = True
        Me.Main.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.Main.Controls.Add(Me.UltraTabPageControl1)
        Me.Main.Controls.Add(Me.UltraTabPageControl2)
        Me.Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Main.Location = New System.Drawing.Point(0, 35)
        Me.Main.Name = "Main"
        Me.Main.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.Main.Size = New System.Drawing.Size(625, 398)
        Me.Main.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.OutlookNavigationBar
        Me.Main.TabIndex = 456
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Import"
        UltraTab4.TabPage = Me.UltraTabPageControl2
        UltraTab4.Text = "Result"
        Me.Main.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(625, 398)
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.chkOtevritNove)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnClose)
        Me.Panel6.Controls.Add(Me.btn_ImportStart)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 433)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(625, 45)
        Me.Panel6.TabIndex = 455
        '
        'chkOtevritNove
        '
        Appearance22.TextHAlignAsString = "Left"
        Appearance22.TextVAlignAsString = "Middle"
        Me.chkOtevritNove.Appearance = Appearance22
        Me.chkOtevritNove.AutoTranslate = True
        Me.chkOtevritNove.BackColor = System.Drawing.Color.Transparent
        Me.chkOtevritNove.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkOtevritNove.Checked = True
        Me.chkOtevritNove.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOtevritNove.Location = New System.Drawing.Point(12, 15)
        Me.chkOtevritNove.Name = "chkOtevritNove"
        Me.chkOtevritNove.Size = New System.Drawing.Size(371, 18)
        Me.chkOtevritNove.TabIndex = 451
        Me.chkOtevritNove.Tag = ""
        Me.chkOtevritNove.Text = "Otevřít nově vzniklé doklady"
        '
        'UltraLabel7
        '
        Appearance23.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance23.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.UltraLabel7.Appearance = Appearance23
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(625, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.AutoTranslate = True
        Me.BtnClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(543, 10)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.ShowOutline = False
        Me.BtnClose.Size = New System.Drawing.Size(72, 25)
        Me.BtnClose.TabIndex = 34
        Me.BtnClose.Tag = "<LS:14#>"
        Me.BtnClose.Text = "Zavřít"
        '
        'btn_ImportStart
        '
        Me.btn_ImportStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ImportStart.AutoTranslate = True
        Me.btn_ImportStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btn_ImportStart.Location = New System.Drawing.Point(429, 10)
        Me.btn_ImportStart.Name = "btn_ImportStart"
        Me.btn_ImportStart.ShowOutline = False
        Me.btn_ImportStart.Size = New System.Drawing.Size(108, 25)
        Me.btn_ImportStart.TabIndex = 33
        Me.btn_ImportStart.Tag = ""
        Me.btn_ImportStart.Text = "Spustit import"
        '
        'IxlezaCaptionForm1
        '
        Me.IxlezaCaptionForm1.AutoTranslate = True
        Me.IxlezaCaptionForm1.Caption = "EDI - HART SP. Z O.O."
        Me.IxlezaCaptionForm1.Description = "Přijem dodacích listů"
        Me.IxlezaCaptionForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionForm1.Image = CType(resources.GetObject("IxlezaCaptionForm1.Image"), System.Drawing.Image)
        Me.IxlezaCaptionForm1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaptionForm1.Name = "IxlezaCaptionForm1"
        Me.IxlezaCaptionForm1.OptionsToolbarManager = Nothing
        Me.IxlezaCaptionForm1.OptionsToolbarMenuKey = ""
        Me.IxlezaCaptionForm1.OptionsVisible = False
        Me.IxlezaCaptionForm1.Size = New System.Drawing.Size(625, 35)
        Me.IxlezaCaptionForm1.TabIndex = 454
        Me.IxlezaCaptionForm1.ViewBackButtonControl = False
        Me.IxlezaCaptionForm1.ViewCaption = True
        Me.IxlezaCaptionForm1.ViewImage = True
        '
        'ImportHartDL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(625, 478)
        Me.Controls.Add(Me.Main)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaCaptionForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "ImportHartDL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HART SP. Z O.O. - Import dodacích listů"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ResumeLayout(False)
        Me.ClientArea_Fill_Panel_1_2.ClientArea.ResumeLayout(False)
        Me.ClientArea_Fill_Panel_1_2.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ResumeLayout(False)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel3.ClientArea.ResumeLayout(False)
        Me.UltraPanel3.ClientArea.PerformLayout()
        Me.UltraPanel3.ResumeLayout(False)
        CType(Me.txtFilePath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_KurzDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMena1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkBezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.txtResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Main.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.chkOtevritNove, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ClientArea_Fill_Panel_1_2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ClientArea_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents grd As Core.IxleZaGrid
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraPanel3 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents nm_KurzDPH As Ixleza.Controls.INumericEditor
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Kurz As Ixleza.Controls.INumericEditor
    Public WithEvents CboMena1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents lblSlevaProc As Ixleza.Controls.ILabel
    Friend WithEvents ChkBezDPH As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnGetEdiOnline As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents CboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label29 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtResult As Ixleza.Controls.ITextEditor
    Friend WithEvents Main As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Public WithEvents chkOtevritNove As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnClose As Ixleza.Controls.IStandardButton
    Friend WithEvents btn_ImportStart As Ixleza.Controls.IStandardButton
    Friend WithEvents IxlezaCaptionForm1 As Core.IxlezaCaptionForm
    Friend WithEvents txtFilePath As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
