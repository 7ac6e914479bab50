<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrehledNavstev
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim AreaChartAppearance1 As Infragistics.UltraChart.Resources.Appearance.AreaChartAppearance = New Infragistics.UltraChart.Resources.Appearance.AreaChartAppearance()
        Dim LineAppearance1 As Infragistics.UltraChart.Resources.Appearance.LineAppearance = New Infragistics.UltraChart.Resources.Appearance.LineAppearance()
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim AreaChartAppearance2 As Infragistics.UltraChart.Resources.Appearance.AreaChartAppearance = New Infragistics.UltraChart.Resources.Appearance.AreaChartAppearance()
        Dim LineAppearance2 As Infragistics.UltraChart.Resources.Appearance.LineAppearance = New Infragistics.UltraChart.Resources.Appearance.LineAppearance()
        Dim PaintElement4 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement5 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement6 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim GradientEffect2 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrehledNavstev))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Vzhled")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AK")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddToBlackList")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RemoveFromBlackList")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AK")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddToBlackList")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AK")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddToBlackList")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RemoveFromBlackList")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RemoveFromBlackList")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Vzhled")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Historylist1 = New IxleZa.Eshop.historylist()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Ipslist1 = New IxleZa.Eshop.ipslist()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CtlVzhled1 = New Core.ctlVzhled()
        Me.Grd = New Core.IxleZaGrid()
        Me._Panel2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Panel2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me.IFormSplitter1 = New Ixleza.Controls.IFormSplitter()
        Me.ITab1 = New Ixleza.Controls.ITab()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.IChartProgress1 = New Ixleza.Controls.IChartProgress()
        Me.pnTools = New System.Windows.Forms.Panel()
        Me.IFormButton1 = New Ixleza.Controls.IFormButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cboRok = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.IChartProgress2 = New Ixleza.Controls.IChartProgress()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.IFormButton2 = New Ixleza.Controls.IFormButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cboRok2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.ITab2 = New Ixleza.Controls.ITab()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UC1 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.UC2 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ITab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITab1.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.pnTools.SuspendLayout()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.cboRok2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ITab2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITab2.SuspendLayout()
        CType(Me.UC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Historylist1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 35)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(367, 538)
        '
        'Historylist1
        '
        Me.Historylist1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Historylist1.Location = New System.Drawing.Point(0, 0)
        Me.Historylist1.Name = "Historylist1"
        Me.Historylist1.Size = New System.Drawing.Size(367, 538)
        Me.Historylist1.TabIndex = 5
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Ipslist1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(367, 538)
        '
        'Ipslist1
        '
        Me.Ipslist1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ipslist1.Location = New System.Drawing.Point(0, 0)
        Me.Ipslist1.Name = "Ipslist1"
        Me.Ipslist1.Size = New System.Drawing.Size(367, 538)
        Me.Ipslist1.TabIndex = 8
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(367, 538)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(0, 35)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(1089, 573)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.AxGridInfo1)
        Me.Panel1.Controls.Add(Me.IFormSplitter1)
        Me.Panel1.Controls.Add(Me.ITab1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1089, 573)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.CtlVzhled1)
        Me.Panel2.Controls.Add(Me.Grd)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Left)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Right)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Bottom)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Top)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(716, 551)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel2.TabIndex = 274
        '
        'CtlVzhled1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BackColor2 = System.Drawing.Color.Transparent
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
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
        Me.CtlVzhled1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.CtlVzhled1.Grid = Nothing
        Me.CtlVzhled1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.CtlVzhled1.HiddenColumns = ""
        Me.CtlVzhled1.Location = New System.Drawing.Point(126, 58)
        Me.CtlVzhled1.Name = "CtlVzhled1"
        Me.CtlVzhled1.Size = New System.Drawing.Size(75, 22)
        Me.CtlVzhled1.TabIndex = 268
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.ApprovingAutoCheck = False
        Me.Grd.ApprovingFieldDocument = ""
        Me.Grd.ApprovingFieldIndicator = ""
        Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd.AutoClipboard = True
        Me.Grd.AutoTranslate = True
        Me.Grd.CommandTimeout = 600000
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultClipboardColumn = ""
        Me.Grd.DefaultPageSize = 10000
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.Grd.InfoPanelForeColor = System.Drawing.Color.DimGray
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryFind = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 25)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Cyclic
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
        Me.Grd.Size = New System.Drawing.Size(716, 526)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 262
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        '_Panel2_Toolbars_Dock_Area_Left
        '
        Me._Panel2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Gainsboro
        Me._Panel2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Panel2_Toolbars_Dock_Area_Left.Name = "_Panel2_Toolbars_Dock_Area_Left"
        Me._Panel2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 526)
        Me._Panel2_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel2
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ControlContainerTool1.ControlName = "CtlVzhled1"
        ControlContainerTool1.InstanceProps.IsFirstInGroup = True
        ControlContainerTool1.InstanceProps.Width = 75
        PopupMenuTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool13.InstanceProps.IsFirstInGroup = True
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ControlContainerTool1, PopupMenuTool1, ButtonTool1, ButtonTool13, ButtonTool2, ButtonTool6})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance30.Image = My.Resources.Resources.Zastupce
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        ButtonTool3.SharedPropsInternal.Caption = "Adresní karta"
        Appearance39.Image = My.Resources.Resources.Save_Move_Up
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance39
        ButtonTool7.SharedPropsInternal.Caption = "Export"
        Appearance40.Image = My.Resources.Resources.Zamek_16
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance40
        ButtonTool8.SharedPropsInternal.Caption = "Zablokovat"
        PopupMenuTool2.SharedPropsInternal.Caption = "Možnosti"
        PopupMenuTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool4})
        Appearance41.Image = My.Resources.Resources.Zamek_Blue_16
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance41
        ButtonTool5.SharedPropsInternal.Caption = "Odblokovat"
        ControlContainerTool2.ControlName = "CtlVzhled1"
        ControlContainerTool2.SharedPropsInternal.Width = 75
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool7, ButtonTool8, PopupMenuTool2, ButtonTool5, ControlContainerTool2})
        '
        '_Panel2_Toolbars_Dock_Area_Right
        '
        Me._Panel2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Gainsboro
        Me._Panel2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(716, 25)
        Me._Panel2_Toolbars_Dock_Area_Right.Name = "_Panel2_Toolbars_Dock_Area_Right"
        Me._Panel2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 526)
        Me._Panel2_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel2_Toolbars_Dock_Area_Bottom
        '
        Me._Panel2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Gainsboro
        Me._Panel2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 551)
        Me._Panel2_Toolbars_Dock_Area_Bottom.Name = "_Panel2_Toolbars_Dock_Area_Bottom"
        Me._Panel2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(716, 0)
        Me._Panel2_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel2_Toolbars_Dock_Area_Top
        '
        Me._Panel2_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Gainsboro
        Me._Panel2_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel2_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel2_Toolbars_Dock_Area_Top.Name = "_Panel2_Toolbars_Dock_Area_Top"
        Me._Panel2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(716, 25)
        Me._Panel2_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 551)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(716, 22)
        Me.AxGridInfo1.TabIndex = 263
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'IFormSplitter1
        '
        Me.IFormSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.IFormSplitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.IFormSplitter1.Location = New System.Drawing.Point(716, 0)
        Me.IFormSplitter1.Name = "IFormSplitter1"
        Me.IFormSplitter1.RestoreExtent = 302
        Me.IFormSplitter1.Size = New System.Drawing.Size(6, 573)
        Me.IFormSplitter1.TabIndex = 273
        Me.IFormSplitter1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'ITab1
        '
        Appearance46.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance46.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance46.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Me.ITab1.ActiveTabAppearance = Appearance46
        Appearance44.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance44.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance44.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance44.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Appearance44.FontData.Name = "Calibri"
        Appearance44.FontData.SizeInPoints = 9.0!
        Appearance44.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.ITab1.Appearance = Appearance44
        Me.ITab1.AutoTranslate = True
        Me.ITab1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl1)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl2)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl3)
        Me.ITab1.Dock = System.Windows.Forms.DockStyle.Right
        Appearance43.BorderColor = System.Drawing.Color.Transparent
        Appearance43.BorderColor2 = System.Drawing.Color.Transparent
        Appearance43.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.ITab1.HotTrackAppearance = Appearance43
        Me.ITab1.ImageSize = New System.Drawing.Size(38, 16)
        Me.ITab1.InterTabSpacing = New Infragistics.Win.DefaultableInteger(0)
        Me.ITab1.Location = New System.Drawing.Point(722, 0)
        Me.ITab1.Name = "ITab1"
        Appearance45.BackColor = System.Drawing.Color.Gainsboro
        Appearance45.BorderColor = System.Drawing.Color.Transparent
        Appearance45.BorderColor2 = System.Drawing.Color.Transparent
        Appearance45.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance45.FontData.BoldAsString = "False"
        Me.ITab1.SelectedTabAppearance = Appearance45
        Me.ITab1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.ITab1.Size = New System.Drawing.Size(367, 573)
        Me.ITab1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.BorderAdvance
        Me.ITab1.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ITab1.TabHeaderAreaAppearance = Appearance3
        Me.ITab1.TabIndex = 2
        Me.ITab1.TabPadding = New System.Drawing.Size(10, 8)
        Me.ITab1.TabPageMargins.Bottom = 0
        Me.ITab1.TabPageMargins.Left = 0
        Me.ITab1.TabPageMargins.Right = 0
        Me.ITab1.TabPageMargins.Top = 1
        UltraTab7.Key = "SearchHistory"
        UltraTab7.TabPage = Me.UltraTabPageControl1
        UltraTab7.Text = "Historie"
        UltraTab8.Key = "IPAddress"
        UltraTab8.TabPage = Me.UltraTabPageControl3
        UltraTab8.Text = "IP adresy"
        UltraTab9.Key = "TurnoverTrend"
        UltraTab9.TabPage = Me.UltraTabPageControl2
        UltraTab9.Text = "Trend obratu"
        Me.ITab1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab7, UltraTab8, UltraTab9})
        Me.ITab1.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
        Me.ITab1.UseAppStyling = False
        Me.ITab1.UseOsThemes = False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(367, 538)
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.IChartProgress1)
        Me.UltraTabPageControl5.Controls.Add(Me.UC1)
        Me.UltraTabPageControl5.Controls.Add(Me.pnTools)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(1089, 573)
        '
        'IChartProgress1
        '
        Me.IChartProgress1.BackColor = System.Drawing.Color.White
        Me.IChartProgress1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IChartProgress1.Location = New System.Drawing.Point(0, 38)
        Me.IChartProgress1.Name = "IChartProgress1"
        Me.IChartProgress1.Size = New System.Drawing.Size(1089, 535)
        Me.IChartProgress1.TabIndex = 226
        '
        'pnTools
        '
        Me.pnTools.BackColor = System.Drawing.Color.LightGray
        Me.pnTools.Controls.Add(Me.IFormButton1)
        Me.pnTools.Controls.Add(Me.Panel3)
        Me.pnTools.Controls.Add(Me.cboRok)
        Me.pnTools.Controls.Add(Me.ILabel1)
        Me.pnTools.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTools.Location = New System.Drawing.Point(0, 0)
        Me.pnTools.Name = "pnTools"
        Me.pnTools.Padding = New System.Windows.Forms.Padding(5)
        Me.pnTools.Size = New System.Drawing.Size(1089, 38)
        Me.InboxControlStyler1.SetStyleSettings(Me.pnTools, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.pnTools.TabIndex = 225
        '
        'IFormButton1
        '
        Me.IFormButton1.AutoTranslate = True
        Me.IFormButton1.BackColor = System.Drawing.Color.Transparent
        Me.IFormButton1.ColorModel = Ixleza.Controls.IFormButton.ColorModels.DarkTheme
        Me.IFormButton1.Dock = System.Windows.Forms.DockStyle.Left
        Me.IFormButton1.Image = Nothing
        Me.IFormButton1.Location = New System.Drawing.Point(209, 5)
        Me.IFormButton1.Name = "IFormButton1"
        Me.IFormButton1.Size = New System.Drawing.Size(104, 28)
        Me.InboxControlStyler1.SetStyleSettings(Me.IFormButton1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.IFormButton1.TabIndex = 0
        Me.IFormButton1.Text = "Zobrazit"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(199, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(10, 28)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel3, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel3.TabIndex = 8
        '
        'cboRok
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Appearance2.FontData.SizeInPoints = 12.0!
        Appearance2.TextHAlignAsString = "Center"
        Me.cboRok.Appearance = Appearance2
        Me.cboRok.AutoSize = False
        Me.cboRok.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance21.BackColor = System.Drawing.Color.Gainsboro
        Appearance21.ForeColor = System.Drawing.Color.Black
        Me.cboRok.ButtonAppearance = Appearance21
        Me.cboRok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboRok.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboRok.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRok.Location = New System.Drawing.Point(107, 5)
        Me.cboRok.MaxDropDownItems = 12
        Me.cboRok.Name = "cboRok"
        Me.cboRok.Size = New System.Drawing.Size(92, 28)
        Me.cboRok.TabIndex = 0
        Me.cboRok.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel1
        '
        Appearance22.FontData.SizeInPoints = 10.0!
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance22
        Me.ILabel1.AutoSize = True
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel1.Location = New System.Drawing.Point(5, 5)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel1.Size = New System.Drawing.Size(102, 28)
        Me.ILabel1.TabIndex = 4
        Me.ILabel1.Text = "Počáteční rok:"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.IChartProgress2)
        Me.UltraTabPageControl6.Controls.Add(Me.UC2)
        Me.UltraTabPageControl6.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(1089, 573)
        '
        'IChartProgress2
        '
        Me.IChartProgress2.BackColor = System.Drawing.Color.White
        Me.IChartProgress2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IChartProgress2.Location = New System.Drawing.Point(0, 38)
        Me.IChartProgress2.Name = "IChartProgress2"
        Me.IChartProgress2.Size = New System.Drawing.Size(1089, 535)
        Me.IChartProgress2.TabIndex = 227
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightGray
        Me.Panel4.Controls.Add(Me.IFormButton2)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.cboRok2)
        Me.Panel4.Controls.Add(Me.ILabel2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(1089, 38)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel4, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel4.TabIndex = 226
        '
        'IFormButton2
        '
        Me.IFormButton2.AutoTranslate = True
        Me.IFormButton2.BackColor = System.Drawing.Color.Transparent
        Me.IFormButton2.ColorModel = Ixleza.Controls.IFormButton.ColorModels.DarkTheme
        Me.IFormButton2.Dock = System.Windows.Forms.DockStyle.Left
        Me.IFormButton2.Image = Nothing
        Me.IFormButton2.Location = New System.Drawing.Point(209, 5)
        Me.IFormButton2.Name = "IFormButton2"
        Me.IFormButton2.Size = New System.Drawing.Size(104, 28)
        Me.InboxControlStyler1.SetStyleSettings(Me.IFormButton2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.IFormButton2.TabIndex = 0
        Me.IFormButton2.Text = "Zobrazit"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(199, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(10, 28)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel5, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel5.TabIndex = 8
        '
        'cboRok2
        '
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Appearance6.FontData.SizeInPoints = 12.0!
        Appearance6.TextHAlignAsString = "Center"
        Me.cboRok2.Appearance = Appearance6
        Me.cboRok2.AutoSize = False
        Me.cboRok2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance12.BackColor = System.Drawing.Color.Gainsboro
        Appearance12.ForeColor = System.Drawing.Color.Black
        Me.cboRok2.ButtonAppearance = Appearance12
        Me.cboRok2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboRok2.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboRok2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRok2.Location = New System.Drawing.Point(107, 5)
        Me.cboRok2.MaxDropDownItems = 12
        Me.cboRok2.Name = "cboRok2"
        Me.cboRok2.Size = New System.Drawing.Size(92, 28)
        Me.cboRok2.TabIndex = 0
        Me.cboRok2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel2
        '
        Appearance15.FontData.SizeInPoints = 10.0!
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance15
        Me.ILabel2.AutoSize = True
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel2.Location = New System.Drawing.Point(5, 5)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel2.Size = New System.Drawing.Size(102, 28)
        Me.ILabel2.TabIndex = 4
        Me.ILabel2.Text = "Počáteční rok:"
        '
        'InboxControlStyler1
        '
        Me.InboxControlStyler1.ApplyAppStyling = Infragistics.Win.AppStyling.Runtime.ApplyAppStyling.Never
        '
        'ITab2
        '
        Appearance23.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance23.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance23.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Me.ITab2.ActiveTabAppearance = Appearance23
        Appearance29.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance29.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance29.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance29.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Appearance29.FontData.Name = "Calibri"
        Appearance29.FontData.SizeInPoints = 9.0!
        Appearance29.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.ITab2.Appearance = Appearance29
        Me.ITab2.AutoTranslate = True
        Me.ITab2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.ITab2.Controls.Add(Me.UltraTabPageControl4)
        Me.ITab2.Controls.Add(Me.UltraTabPageControl5)
        Me.ITab2.Controls.Add(Me.UltraTabPageControl6)
        Me.ITab2.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance28.BorderColor = System.Drawing.Color.Transparent
        Appearance28.BorderColor2 = System.Drawing.Color.Transparent
        Appearance28.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.ITab2.HotTrackAppearance = Appearance28
        Me.ITab2.ImageSize = New System.Drawing.Size(38, 16)
        Me.ITab2.InterTabSpacing = New Infragistics.Win.DefaultableInteger(0)
        Me.ITab2.Location = New System.Drawing.Point(0, 35)
        Me.ITab2.Name = "ITab2"
        Appearance20.BackColor = System.Drawing.Color.Gainsboro
        Appearance20.BorderColor = System.Drawing.Color.Transparent
        Appearance20.BorderColor2 = System.Drawing.Color.Transparent
        Appearance20.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance20.FontData.BoldAsString = "False"
        Me.ITab2.SelectedTabAppearance = Appearance20
        Me.ITab2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.ITab2.Size = New System.Drawing.Size(1089, 608)
        Me.ITab2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.BorderAdvance
        Me.ITab2.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ITab2.TabHeaderAreaAppearance = Appearance24
        Me.ITab2.TabIndex = 3
        Me.ITab2.TabPadding = New System.Drawing.Size(10, 8)
        Me.ITab2.TabPageMargins.Bottom = 0
        Me.ITab2.TabPageMargins.Left = 0
        Me.ITab2.TabPageMargins.Right = 0
        Me.ITab2.TabPageMargins.Top = 1
        UltraTab10.Key = "Overview"
        UltraTab10.TabPage = Me.UltraTabPageControl4
        UltraTab10.Text = "Přehled návštěv"
        UltraTab11.Key = "TrendInfoVisits"
        UltraTab11.TabPage = Me.UltraTabPageControl5
        UltraTab11.Text = "Sledování trendu návštěv"
        UltraTab12.Key = "TrendInfoOrders"
        UltraTab12.TabPage = Me.UltraTabPageControl6
        UltraTab12.Text = "Sledování objednávek"
        Me.ITab2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab10, UltraTab11, UltraTab12})
        Me.ITab2.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
        Me.ITab2.UseAppStyling = False
        Me.ITab2.UseOsThemes = False
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(1089, 573)
        '
        'UC1
        '
        Me.UC1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.AreaChart
        LineAppearance1.IconAppearance.Icon = Infragistics.UltraChart.Shared.Styles.SymbolIcon.Diamond
        LineAppearance1.IconAppearance.IconSize = Infragistics.UltraChart.Shared.Styles.SymbolIconSize.Small
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.DodgerBlue
        PaintElement1.Stroke = System.Drawing.Color.CornflowerBlue
        PaintElement1.StrokeWidth = 0
        LineAppearance1.IconAppearance.PE = PaintElement1
        LineAppearance1.LineStyle.EndStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.NoAnchor
        LineAppearance1.LineStyle.StartStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.NoAnchor
        LineAppearance1.SplineTension = 0.2!
        LineAppearance1.Thickness = 0
        AreaChartAppearance1.LineAppearances.Add(LineAppearance1)
        AreaChartAppearance1.LineDrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        AreaChartAppearance1.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Flat
        AreaChartAppearance1.LineStartCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.SquareAnchor
        AreaChartAppearance1.LineThickness = 1
        Me.UC1.AreaChart = AreaChartAppearance1
        Me.UC1.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement2.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UC1.Axis.PE = PaintElement2
        Me.UC1.Axis.X.Extent = 77
        Me.UC1.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
        Me.UC1.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UC1.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.UC1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
        Me.UC1.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.X.LineThickness = 1
        Me.UC1.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.X.MajorGridLines.Visible = True
        Me.UC1.Axis.X.Margin.Near.Value = -0.4878048780487805R
        Me.UC1.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.X.MinorGridLines.Visible = True
        Me.UC1.Axis.X.TickmarkPercentage = 5.0R
        Me.UC1.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC1.Axis.X.Visible = True
        Me.UC1.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.[Far]
        Me.UC1.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UC1.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.UC1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.[Far]
        Me.UC1.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC1.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.X2.Labels.Visible = False
        Me.UC1.Axis.X2.LineThickness = 1
        Me.UC1.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.X2.MajorGridLines.Visible = True
        Me.UC1.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.X2.MinorGridLines.Visible = False
        Me.UC1.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC1.Axis.X2.Visible = False
        Me.UC1.Axis.Y.Extent = 32
        Me.UC1.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UC1.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UC1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC1.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y.LineColor = System.Drawing.Color.WhiteSmoke
        Me.UC1.Axis.Y.LineThickness = 1
        Me.UC1.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Y.MajorGridLines.Visible = True
        Me.UC1.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UC1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC1.Axis.Y.MinorGridLines.Visible = True
        Me.UC1.Axis.Y.TickmarkInterval = 40.0R
        Me.UC1.Axis.Y.TickmarkPercentage = 5.0R
        Me.UC1.Axis.Y.Visible = True
        Me.UC1.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
        Me.UC1.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UC1.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UC1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
        Me.UC1.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Y2.Labels.Visible = False
        Me.UC1.Axis.Y2.LineThickness = 1
        Me.UC1.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Y2.MajorGridLines.Visible = True
        Me.UC1.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Y2.MinorGridLines.Visible = False
        Me.UC1.Axis.Y2.TickmarkInterval = 40.0R
        Me.UC1.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC1.Axis.Y2.Visible = False
        Me.UC1.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
        Me.UC1.Axis.Z.Labels.ItemFormatString = ""
        Me.UC1.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
        Me.UC1.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Z.Labels.Visible = False
        Me.UC1.Axis.Z.LineThickness = 1
        Me.UC1.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Z.MajorGridLines.Visible = True
        Me.UC1.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Z.MinorGridLines.Visible = False
        Me.UC1.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC1.Axis.Z.Visible = False
        Me.UC1.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
        Me.UC1.Axis.Z2.Labels.ItemFormatString = ""
        Me.UC1.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC1.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
        Me.UC1.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC1.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC1.Axis.Z2.Labels.Visible = False
        Me.UC1.Axis.Z2.LineThickness = 1
        Me.UC1.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Z2.MajorGridLines.Visible = True
        Me.UC1.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC1.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC1.Axis.Z2.MinorGridLines.Visible = False
        Me.UC1.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC1.Axis.Z2.Visible = False
        Me.UC1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UC1.Border.Color = System.Drawing.Color.White
        Me.UC1.Border.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.DashDotDot
        Me.UC1.Border.Thickness = 0
        Me.UC1.ColorModel.AlphaLevel = CType(255, Byte)
        Me.UC1.ColorModel.ColorBegin = System.Drawing.Color.CornflowerBlue
        Me.UC1.ColorModel.ColorEnd = System.Drawing.Color.SteelBlue
        Me.UC1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.UC1.ColorModel.Scaling = Infragistics.UltraChart.Shared.Styles.ColorScaling.EntirePalette
        PaintElement3.Stroke = System.Drawing.Color.DodgerBlue
        PaintElement3.StrokeWidth = 10
        Me.UC1.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement3})
        Me.UC1.Data.ZeroAligned = True
        Me.UC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC1.Effects.Effects.Add(GradientEffect1)
        Me.UC1.Location = New System.Drawing.Point(0, 38)
        Me.UC1.Name = "UC1"
        Me.UC1.Size = New System.Drawing.Size(1089, 535)
        Me.UC1.TabIndex = 7
        Me.UC1.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        Me.UC1.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.UC1.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'UC2
        '
        Me.UC2.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.AreaChart
        LineAppearance2.IconAppearance.Icon = Infragistics.UltraChart.Shared.Styles.SymbolIcon.Diamond
        LineAppearance2.IconAppearance.IconSize = Infragistics.UltraChart.Shared.Styles.SymbolIconSize.Small
        PaintElement4.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement4.Fill = System.Drawing.Color.DodgerBlue
        PaintElement4.Stroke = System.Drawing.Color.CornflowerBlue
        PaintElement4.StrokeWidth = 0
        LineAppearance2.IconAppearance.PE = PaintElement4
        LineAppearance2.LineStyle.EndStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.NoAnchor
        LineAppearance2.LineStyle.StartStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.NoAnchor
        LineAppearance2.SplineTension = 0.2!
        LineAppearance2.Thickness = 0
        AreaChartAppearance2.LineAppearances.Add(LineAppearance2)
        AreaChartAppearance2.LineDrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        AreaChartAppearance2.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Flat
        AreaChartAppearance2.LineStartCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.SquareAnchor
        AreaChartAppearance2.LineThickness = 1
        Me.UC2.AreaChart = AreaChartAppearance2
        Me.UC2.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement5.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement5.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UC2.Axis.PE = PaintElement5
        Me.UC2.Axis.X.Extent = 77
        Me.UC2.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC2.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
        Me.UC2.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UC2.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC2.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC2.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.UC2.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
        Me.UC2.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC2.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.X.LineThickness = 1
        Me.UC2.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC2.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.X.MajorGridLines.Visible = True
        Me.UC2.Axis.X.Margin.Near.Value = -0.4878048780487805R
        Me.UC2.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC2.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.X.MinorGridLines.Visible = True
        Me.UC2.Axis.X.TickmarkPercentage = 5.0R
        Me.UC2.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC2.Axis.X.Visible = True
        Me.UC2.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC2.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.[Far]
        Me.UC2.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UC2.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC2.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC2.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.UC2.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.[Far]
        Me.UC2.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UC2.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.X2.Labels.Visible = False
        Me.UC2.Axis.X2.LineThickness = 1
        Me.UC2.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC2.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.X2.MajorGridLines.Visible = True
        Me.UC2.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC2.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.X2.MinorGridLines.Visible = False
        Me.UC2.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC2.Axis.X2.Visible = False
        Me.UC2.Axis.Y.Extent = 32
        Me.UC2.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC2.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC2.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UC2.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC2.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC2.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UC2.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC2.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC2.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Y.LineColor = System.Drawing.Color.WhiteSmoke
        Me.UC2.Axis.Y.LineThickness = 1
        Me.UC2.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC2.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.Y.MajorGridLines.Visible = True
        Me.UC2.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Y.MinorGridLines.Color = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UC2.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UC2.Axis.Y.MinorGridLines.Visible = True
        Me.UC2.Axis.Y.TickmarkInterval = 40.0R
        Me.UC2.Axis.Y.TickmarkPercentage = 5.0R
        Me.UC2.Axis.Y.Visible = True
        Me.UC2.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC2.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
        Me.UC2.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UC2.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC2.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC2.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UC2.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
        Me.UC2.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC2.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Y2.Labels.Visible = False
        Me.UC2.Axis.Y2.LineThickness = 1
        Me.UC2.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC2.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.Y2.MajorGridLines.Visible = True
        Me.UC2.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC2.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.Y2.MinorGridLines.Visible = False
        Me.UC2.Axis.Y2.TickmarkInterval = 20.0R
        Me.UC2.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC2.Axis.Y2.Visible = False
        Me.UC2.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UC2.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
        Me.UC2.Axis.Z.Labels.ItemFormatString = ""
        Me.UC2.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC2.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UC2.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
        Me.UC2.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC2.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Z.Labels.Visible = False
        Me.UC2.Axis.Z.LineThickness = 1
        Me.UC2.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC2.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.Z.MajorGridLines.Visible = True
        Me.UC2.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC2.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.Z.MinorGridLines.Visible = False
        Me.UC2.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC2.Axis.Z.Visible = False
        Me.UC2.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UC2.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
        Me.UC2.Axis.Z2.Labels.ItemFormatString = ""
        Me.UC2.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC2.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UC2.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UC2.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
        Me.UC2.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UC2.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UC2.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC2.Axis.Z2.Labels.Visible = False
        Me.UC2.Axis.Z2.LineThickness = 1
        Me.UC2.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC2.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.Z2.MajorGridLines.Visible = True
        Me.UC2.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC2.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC2.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC2.Axis.Z2.MinorGridLines.Visible = False
        Me.UC2.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UC2.Axis.Z2.Visible = False
        Me.UC2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UC2.Border.Color = System.Drawing.Color.White
        Me.UC2.Border.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.DashDotDot
        Me.UC2.Border.Thickness = 0
        Me.UC2.ColorModel.AlphaLevel = CType(255, Byte)
        Me.UC2.ColorModel.ColorBegin = System.Drawing.Color.CornflowerBlue
        Me.UC2.ColorModel.ColorEnd = System.Drawing.Color.SteelBlue
        Me.UC2.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.UC2.ColorModel.Scaling = Infragistics.UltraChart.Shared.Styles.ColorScaling.EntirePalette
        PaintElement6.Stroke = System.Drawing.Color.DodgerBlue
        PaintElement6.StrokeWidth = 10
        Me.UC2.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement6})
        Me.UC2.Data.ZeroAligned = True
        Me.UC2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC2.Effects.Effects.Add(GradientEffect2)
        Me.UC2.Location = New System.Drawing.Point(0, 38)
        Me.UC2.Name = "UC2"
        Me.UC2.Size = New System.Drawing.Size(1089, 535)
        Me.UC2.TabIndex = 7
        Me.UC2.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        Me.UC2.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.UC2.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 3, 4, 9, 48, 7, 30)
        Me.IFormMainBar1.DateTo = New Date(2016, 4, 4, 9, 48, 7, 30)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.None
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = My.Resources.Resources.applications_internet
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(24, 24)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(1089, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.ThisMonth
        Me.InboxControlStyler1.SetStyleSettings(Me.IFormMainBar1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.IFormMainBar1.TabIndex = 1
        Me.IFormMainBar1.Text = "Přehled návštěv"
        Me.IFormMainBar1.ViewDateSelector = True
        Me.IFormMainBar1.ViewDateSelectorTo = True
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = True
        Me.IFormMainBar1.ViewShowButton = True
        Me.IFormMainBar1.ViewToolBox = True
        '
        'FrmPrehledNavstev
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1089, 643)
        Me.Controls.Add(Me.ITab2)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPrehledNavstev"
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[True]))
        Me.Text = "Přehled návštěv e-shopu"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ITab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITab1.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.pnTools.ResumeLayout(False)
        Me.pnTools.PerformLayout()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.cboRok2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ITab2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITab2.ResumeLayout(False)
        CType(Me.UC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents ITab1 As Ixleza.Controls.ITab
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ITab2 As Ixleza.Controls.ITab
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Historylist1 As IxleZa.Eshop.historylist
    Friend WithEvents Ipslist1 As IxleZa.Eshop.ipslist
    Friend WithEvents CtlVzhled1 As Core.ctlVzhled
    Private WithEvents UC1 As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents UC2 As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IFormSplitter1 As Ixleza.Controls.IFormSplitter
    Friend WithEvents pnTools As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cboRok As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents IFormButton2 As Ixleza.Controls.IFormButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents cboRok2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents IChartProgress1 As Ixleza.Controls.IChartProgress
    Friend WithEvents IChartProgress2 As Ixleza.Controls.IChartProgress
    Friend WithEvents IFormButton1 As Ixleza.Controls.IFormButton
End Class
