Imports Core.Translator
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FMControlList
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FMControlList))
    Dim IxleZaGrid1_PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
    Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
    Dim mnTools1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnTools")
    Dim btnExport As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
    Dim btnOpenDoc As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenDoc")
    Dim mnKasa1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnKasa")
    Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
    Dim btnExport_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenDoc")
    Dim btnOpenDoc_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnTools")
    Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
    Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenDoc")
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Me.IxleZaGrid1 = New Core.IxleZaGrid()
    Me.IToolbar1 = New Ixleza.Controls.IToolbar()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
    Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
    Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
    Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
    Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
    Me.IFormMainBarExtender1 = New Ixleza.Controls.IFormMainBarExtender()
    Me.lblFMNotWritten = New Ixleza.Controls.ILabel()
    Me.ILabel7 = New Ixleza.Controls.ILabel()
    Me.IPanel3 = New Ixleza.Controls.IPanel()
    Me.CtlVzhled1 = New Core.ctlVzhled()
    Me.lblFMOtherDay = New Ixleza.Controls.ILabel()
    Me.lblFMOtherDayLabel = New Ixleza.Controls.ILabel()
    Me.IPanel2 = New Ixleza.Controls.IPanel()
    Me.LblDocOtherDay = New Ixleza.Controls.ILabel()
    Me.ILabel3 = New Ixleza.Controls.ILabel()
    Me.IPanel1 = New Ixleza.Controls.IPanel()
    Me.lblFMWrited = New Ixleza.Controls.ILabel()
    Me.ILabel1 = New Ixleza.Controls.ILabel()
    Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
    CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel1.SuspendLayout()
    Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
    Me.Panel1_Fill_Panel.SuspendLayout()
    Me.IFormMainBarExtender1.SuspendLayout()
    Me.IPanel3.SuspendLayout()
    Me.IPanel2.SuspendLayout()
    Me.IPanel1.SuspendLayout()
    Me.SuspendLayout()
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
    Me.IxleZaGrid1.DefaultPageSize = 10000
    Me.IxleZaGrid1.DisplayLayout.Override.CellPadding = 1
    Me.IxleZaGrid1.DisplayLayout.Override.CellSpacing = 0
    Me.IxleZaGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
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
    Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 0)
    Me.IxleZaGrid1.Name = "IxleZaGrid1"
    Me.IxleZaGrid1.NoItemsLabel = "Žádné položky ke zobrazení"
    IxleZaGrid1_PagingInfo1.ColumnForCount = "ID"
    IxleZaGrid1_PagingInfo1.ColumnSortOver = "Kod_Zbozi"
    IxleZaGrid1_PagingInfo1.CurrentPageIndex = 1
    IxleZaGrid1_PagingInfo1.PageSize = 10000
    IxleZaGrid1_PagingInfo1.Rows = 0
    Me.IxleZaGrid1.Pager = IxleZaGrid1_PagingInfo1
    Me.IxleZaGrid1.PagerEnabled = False
    Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Update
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
    Me.IxleZaGrid1.Size = New System.Drawing.Size(1090, 384)
    Me.IxleZaGrid1.StyleSetName = "gridstyle1"
    Me.IxleZaGrid1.TabIndex = 0
    Me.IxleZaGrid1.Text = "IxleZaGrid1"
    Me.IxleZaGrid1.ViewAddButton = False
    '
    'IToolbar1
    '
    Me.IToolbar1.AutoTranslate = True
    Me.IToolbar1.DesignerFlags = 1
    Me.IToolbar1.DockWithinContainer = Me.Panel1
    Me.IToolbar1.ShowFullMenusDelay = 500
    UltraToolbar1.DockedColumn = 0
    UltraToolbar1.DockedRow = 0
    btnExport.InstanceProps.IsFirstInGroup = True
    UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {mnTools1, btnExport, btnOpenDoc})
    UltraToolbar1.Text = "UltraToolbar1"
    Me.IToolbar1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
    Me.IToolbar1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
    Me.IToolbar1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
    Me.IToolbar1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
    Me.IToolbar1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
    Me.IToolbar1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
    mnKasa1.SharedPropsInternal.Caption = "mnKasa"
    btnExport_Appearance.Image = My.Resources.Resources.Save_Move_Up
    ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = btnExport_Appearance
    ButtonTool1.SharedPropsInternal.Caption = "Export"
    ButtonTool1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
    ButtonTool1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
    btnOpenDoc_Appearance.Image = My.Resources.Resources.Shortcut_16
    ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = btnOpenDoc_Appearance
    ButtonTool2.SharedPropsInternal.Caption = "Otevřít doklad"
    ButtonTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
    PopupMenuTool1.SharedPropsInternal.Caption = "Možnosti"
    PopupMenuTool1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
    PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4})
    Me.IToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {mnKasa1, ButtonTool1, ButtonTool2, PopupMenuTool1})
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.Panel1_Fill_Panel)
    Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
    Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
    Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
    Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel1.Location = New System.Drawing.Point(0, 93)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(1090, 409)
    Me.Panel1.TabIndex = 7
    '
    'Panel1_Fill_Panel
    '
    '
    'Panel1_Fill_Panel.ClientArea
    '
    Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.IxleZaGrid1)
    Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
    Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 25)
    Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
    Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(1090, 384)
    Me.Panel1_Fill_Panel.TabIndex = 0
    '
    '_Panel1_Toolbars_Dock_Area_Left
    '
    Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
    Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
    Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
    Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
    Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 384)
    Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.IToolbar1
    '
    '_Panel1_Toolbars_Dock_Area_Right
    '
    Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
    Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
    Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1090, 25)
    Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
    Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 384)
    Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.IToolbar1
    '
    '_Panel1_Toolbars_Dock_Area_Bottom
    '
    Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
    Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
    Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 409)
    Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
    Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1090, 0)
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
    Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1090, 25)
    Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.IToolbar1
    '
    'IFormMainBarExtender1
    '
    Me.IFormMainBarExtender1.BackgroundImage = CType(resources.GetObject("IFormMainBarExtender1.BackgroundImage"), System.Drawing.Image)
    Me.IFormMainBarExtender1.Controls.Add(Me.lblFMNotWritten)
    Me.IFormMainBarExtender1.Controls.Add(Me.ILabel7)
    Me.IFormMainBarExtender1.Controls.Add(Me.IPanel3)
    Me.IFormMainBarExtender1.Controls.Add(Me.CtlVzhled1)
    Me.IFormMainBarExtender1.Controls.Add(Me.lblFMOtherDay)
    Me.IFormMainBarExtender1.Controls.Add(Me.lblFMOtherDayLabel)
    Me.IFormMainBarExtender1.Controls.Add(Me.IPanel2)
    Me.IFormMainBarExtender1.Controls.Add(Me.LblDocOtherDay)
    Me.IFormMainBarExtender1.Controls.Add(Me.ILabel3)
    Me.IFormMainBarExtender1.Controls.Add(Me.IPanel1)
    Me.IFormMainBarExtender1.Controls.Add(Me.lblFMWrited)
    Me.IFormMainBarExtender1.Controls.Add(Me.ILabel1)
    Me.IFormMainBarExtender1.Dock = System.Windows.Forms.DockStyle.Top
    Me.IFormMainBarExtender1.Location = New System.Drawing.Point(0, 35)
    Me.IFormMainBarExtender1.Name = "IFormMainBarExtender1"
    Me.IFormMainBarExtender1.Padding = New System.Windows.Forms.Padding(10)
    Me.IFormMainBarExtender1.Size = New System.Drawing.Size(1090, 58)
    Me.IFormMainBarExtender1.TabIndex = 2
    '
    'lblFMNotWritten
    '
    Appearance1.BackColor = System.Drawing.Color.Transparent
    Appearance1.FontData.BoldAsString = "True"
    Appearance1.FontData.Name = "Calibri"
    Appearance1.FontData.SizeInPoints = 14.0!
    Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Appearance1.TextHAlignAsString = "Center"
    Appearance1.TextVAlignAsString = "Top"
    Me.lblFMNotWritten.Appearance = Appearance1
    Me.lblFMNotWritten.AutoSize = True
    Me.lblFMNotWritten.AutoTranslate = True
    Me.lblFMNotWritten.Dock = System.Windows.Forms.DockStyle.Left
    Me.lblFMNotWritten.Location = New System.Drawing.Point(640, 10)
    Me.lblFMNotWritten.Name = "lblFMNotWritten"
    Me.lblFMNotWritten.Padding = New System.Drawing.Size(10, 0)
    Me.lblFMNotWritten.Size = New System.Drawing.Size(72, 38)
    Me.lblFMNotWritten.TabIndex = 21
    Me.lblFMNotWritten.Text = "0.00,-"
    '
    'ILabel7
    '
    Appearance2.BackColor = System.Drawing.Color.Transparent
    Appearance2.FontData.Name = "Calibri"
    Appearance2.FontData.SizeInPoints = 10.0!
    Appearance2.TextHAlignAsString = "Left"
    Appearance2.TextVAlignAsString = "Top"
    Me.ILabel7.Appearance = Appearance2
    Me.ILabel7.AutoSize = True
    Me.ILabel7.AutoTranslate = True
    Me.ILabel7.Dock = System.Windows.Forms.DockStyle.Left
    Me.ILabel7.Location = New System.Drawing.Point(546, 10)
    Me.ILabel7.MaximumSize = New System.Drawing.Size(100, 0)
    Me.ILabel7.Name = "ILabel7"
    Me.ILabel7.Padding = New System.Drawing.Size(5, 3)
    Me.ILabel7.Size = New System.Drawing.Size(94, 38)
    Me.ILabel7.TabIndex = 20
    Me.ILabel7.Text = "Nezapsáno do FM"
    '
    'IPanel3
    '
    Appearance3.BackColor = System.Drawing.Color.DarkGray
    Me.IPanel3.Appearance = Appearance3
    Me.IPanel3.Dock = System.Windows.Forms.DockStyle.Left
    Me.IPanel3.Location = New System.Drawing.Point(545, 10)
    Me.IPanel3.Name = "IPanel3"
    Me.IPanel3.Size = New System.Drawing.Size(1, 38)
    Me.IPanel3.TabIndex = 19
    '
    'CtlVzhled1
    '
    Appearance4.BackColor = System.Drawing.Color.Transparent
    Appearance4.BackColor2 = System.Drawing.Color.Transparent
    Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.None
    Appearance4.BorderColor = System.Drawing.Color.Transparent
    Appearance4.Cursor = System.Windows.Forms.Cursors.Hand
    Appearance4.FontData.SizeInPoints = 8.0!
    Appearance4.Image = CType(resources.GetObject("Appearance6.Image"), Object)
    Appearance4.ImageHAlign = Infragistics.Win.HAlign.Left
    Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
    Appearance4.TextHAlignAsString = "Center"
    Appearance4.TextVAlignAsString = "Middle"
    Me.CtlVzhled1.Appearance = Appearance4
    Me.CtlVzhled1.BackColor = System.Drawing.Color.Transparent
    Me.CtlVzhled1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
    Me.CtlVzhled1.Dock = System.Windows.Forms.DockStyle.Right
    Me.CtlVzhled1.Grid = Nothing
    Me.CtlVzhled1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
    Me.CtlVzhled1.HiddenColumns = ""
    Me.CtlVzhled1.Location = New System.Drawing.Point(1005, 10)
    Me.CtlVzhled1.Name = "CtlVzhled1"
    Me.CtlVzhled1.Size = New System.Drawing.Size(75, 22)
    Me.CtlVzhled1.TabIndex = 18
    '
    'lblFMOtherDay
    '
    Appearance5.BackColor = System.Drawing.Color.Transparent
    Appearance5.FontData.BoldAsString = "True"
    Appearance5.FontData.Name = "Calibri"
    Appearance5.FontData.SizeInPoints = 14.0!
    Appearance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Appearance5.TextHAlignAsString = "Center"
    Appearance5.TextVAlignAsString = "Top"
    Me.lblFMOtherDay.Appearance = Appearance5
    Me.lblFMOtherDay.AutoSize = True
    Me.lblFMOtherDay.AutoTranslate = True
    Me.lblFMOtherDay.Dock = System.Windows.Forms.DockStyle.Left
    Me.lblFMOtherDay.Location = New System.Drawing.Point(473, 10)
    Me.lblFMOtherDay.Name = "lblFMOtherDay"
    Me.lblFMOtherDay.Padding = New System.Drawing.Size(10, 0)
    Me.lblFMOtherDay.Size = New System.Drawing.Size(72, 38)
    Me.lblFMOtherDay.TabIndex = 17
    Me.lblFMOtherDay.Text = "0.00,-"
    '
    'lblFMOtherDayLabel
    '
    Appearance6.BackColor = System.Drawing.Color.Transparent
    Appearance6.FontData.Name = "Calibri"
    Appearance6.FontData.SizeInPoints = 10.0!
    Appearance6.TextHAlignAsString = "Left"
    Appearance6.TextVAlignAsString = "Top"
    Me.lblFMOtherDayLabel.Appearance = Appearance6
    Me.lblFMOtherDayLabel.AutoSize = True
    Me.lblFMOtherDayLabel.AutoTranslate = True
    Me.lblFMOtherDayLabel.Dock = System.Windows.Forms.DockStyle.Left
    Me.lblFMOtherDayLabel.Location = New System.Drawing.Point(373, 10)
    Me.lblFMOtherDayLabel.MaximumSize = New System.Drawing.Size(100, 0)
    Me.lblFMOtherDayLabel.Name = "lblFMOtherDayLabel"
    Me.lblFMOtherDayLabel.Padding = New System.Drawing.Size(5, 3)
    Me.lblFMOtherDayLabel.Size = New System.Drawing.Size(100, 38)
    Me.lblFMOtherDayLabel.TabIndex = 16
    Me.lblFMOtherDayLabel.Text = "Zapsáno do FM jiný den"
    '
    'IPanel2
    '
    Appearance7.BackColor = System.Drawing.Color.DarkGray
    Me.IPanel2.Appearance = Appearance7
    Me.IPanel2.Dock = System.Windows.Forms.DockStyle.Left
    Me.IPanel2.Location = New System.Drawing.Point(372, 10)
    Me.IPanel2.Name = "IPanel2"
    Me.IPanel2.Size = New System.Drawing.Size(1, 38)
    Me.IPanel2.TabIndex = 15
    '
    'LblDocOtherDay
    '
    Appearance8.BackColor = System.Drawing.Color.Transparent
    Appearance8.FontData.BoldAsString = "True"
    Appearance8.FontData.Name = "Calibri"
    Appearance8.FontData.SizeInPoints = 14.0!
    Appearance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Appearance8.TextHAlignAsString = "Center"
    Appearance8.TextVAlignAsString = "Top"
    Me.LblDocOtherDay.Appearance = Appearance8
    Me.LblDocOtherDay.AutoSize = True
    Me.LblDocOtherDay.AutoTranslate = True
    Me.LblDocOtherDay.Dock = System.Windows.Forms.DockStyle.Left
    Me.LblDocOtherDay.Location = New System.Drawing.Point(300, 10)
    Me.LblDocOtherDay.Name = "LblDocOtherDay"
    Me.LblDocOtherDay.Padding = New System.Drawing.Size(10, 0)
    Me.LblDocOtherDay.Size = New System.Drawing.Size(72, 38)
    Me.LblDocOtherDay.TabIndex = 14
    Me.LblDocOtherDay.Text = "0.00,-"
    '
    'ILabel3
    '
    Appearance9.BackColor = System.Drawing.Color.Transparent
    Appearance9.FontData.Name = "Calibri"
    Appearance9.FontData.SizeInPoints = 10.0!
    Appearance9.TextHAlignAsString = "Left"
    Appearance9.TextVAlignAsString = "Top"
    Me.ILabel3.Appearance = Appearance9
    Me.ILabel3.AutoSize = True
    Me.ILabel3.AutoTranslate = True
    Me.ILabel3.Dock = System.Windows.Forms.DockStyle.Left
    Me.ILabel3.Location = New System.Drawing.Point(204, 10)
    Me.ILabel3.MaximumSize = New System.Drawing.Size(100, 0)
    Me.ILabel3.Name = "ILabel3"
    Me.ILabel3.Padding = New System.Drawing.Size(5, 3)
    Me.ILabel3.Size = New System.Drawing.Size(96, 38)
    Me.ILabel3.TabIndex = 13
    Me.ILabel3.Text = "Vystaveno jiný den"
    '
    'IPanel1
    '
    Appearance10.BackColor = System.Drawing.Color.DarkGray
    Me.IPanel1.Appearance = Appearance10
    Me.IPanel1.Dock = System.Windows.Forms.DockStyle.Left
    Me.IPanel1.Location = New System.Drawing.Point(203, 10)
    Me.IPanel1.Name = "IPanel1"
    Me.IPanel1.Size = New System.Drawing.Size(1, 38)
    Me.IPanel1.TabIndex = 12
    '
    'lblFMWrited
    '
    Appearance11.BackColor = System.Drawing.Color.Transparent
    Appearance11.FontData.BoldAsString = "True"
    Appearance11.FontData.Name = "Calibri"
    Appearance11.FontData.SizeInPoints = 22.0!
    Appearance11.TextHAlignAsString = "Center"
    Appearance11.TextVAlignAsString = "Middle"
    Me.lblFMWrited.Appearance = Appearance11
    Me.lblFMWrited.AutoSize = True
    Me.lblFMWrited.AutoTranslate = True
    Me.lblFMWrited.Dock = System.Windows.Forms.DockStyle.Left
    Me.lblFMWrited.Location = New System.Drawing.Point(102, 10)
    Me.lblFMWrited.Name = "lblFMWrited"
    Me.lblFMWrited.Padding = New System.Drawing.Size(10, 0)
    Me.lblFMWrited.Size = New System.Drawing.Size(101, 38)
    Me.lblFMWrited.TabIndex = 11
    Me.lblFMWrited.Text = "0.00,-"
    '
    'ILabel1
    '
    Appearance12.BackColor = System.Drawing.Color.Transparent
    Appearance12.FontData.Name = "Calibri"
    Appearance12.FontData.SizeInPoints = 10.0!
    Appearance12.TextHAlignAsString = "Left"
    Appearance12.TextVAlignAsString = "Top"
    Me.ILabel1.Appearance = Appearance12
    Me.ILabel1.AutoSize = True
    Me.ILabel1.AutoTranslate = True
    Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Left
    Me.ILabel1.Location = New System.Drawing.Point(10, 10)
    Me.ILabel1.Name = "ILabel1"
    Me.ILabel1.Padding = New System.Drawing.Size(5, 3)
    Me.ILabel1.Size = New System.Drawing.Size(92, 38)
    Me.ILabel1.TabIndex = 10
    Me.ILabel1.Text = "Zapsáno v FM"
    '
    'IFormMainBar1
    '
    Me.IFormMainBar1.AutoTranslate = True
    Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
    Me.IFormMainBar1.DateFrom = New Date(2015, 10, 29, 10, 46, 56, 822)
    Me.IFormMainBar1.DateTo = New Date(2015, 10, 29, 10, 46, 56, 822)
    Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.None
    Me.IFormMainBar1.Description = ""
    Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
    Me.IFormMainBar1.FilterDateFrom = True
    Me.IFormMainBar1.FilterDateTo = True
    Me.IFormMainBar1.Image = Nothing
    Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
    Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
    Me.IFormMainBar1.MainToolbar = Me.IToolbar1
    Me.IFormMainBar1.Name = "IFormMainBar1"
    Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
    Me.IFormMainBar1.SearchText = ""
    Me.IFormMainBar1.Size = New System.Drawing.Size(1090, 35)
    Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Next
    Me.IFormMainBar1.TabIndex = 1
    Me.IFormMainBar1.Text = "Kontrola fiskálních pokladen"
    Me.IFormMainBar1.ViewDateSelector = True
    Me.IFormMainBar1.ViewDateSelectorTo = False
    Me.IFormMainBar1.ViewGridLayoutButton = False
    Me.IFormMainBar1.ViewSearchField = False
    Me.IFormMainBar1.ViewShowButton = True
    Me.IFormMainBar1.ViewToolBox = True
    '
    'FMControlList
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(1090, 502)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.IFormMainBarExtender1)
    Me.Controls.Add(Me.IFormMainBar1)
    Me.Name = "FMControlList"
    Me.Text = "Kontrola fiskálních pokladen"
    CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel1.ResumeLayout(False)
    Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
    Me.Panel1_Fill_Panel.ResumeLayout(False)
    Me.IFormMainBarExtender1.ResumeLayout(False)
    Me.IFormMainBarExtender1.PerformLayout()
    Me.IPanel3.ResumeLayout(False)
    Me.IPanel2.ResumeLayout(False)
    Me.IPanel1.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
  Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
  Friend WithEvents IFormMainBarExtender1 As Ixleza.Controls.IFormMainBarExtender
  Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
  Friend WithEvents lblFMWrited As Ixleza.Controls.ILabel
  Friend WithEvents IPanel1 As Ixleza.Controls.IPanel
  Friend WithEvents LblDocOtherDay As Ixleza.Controls.ILabel
  Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
  Friend WithEvents lblFMOtherDay As Ixleza.Controls.ILabel
  Friend WithEvents lblFMOtherDayLabel As Ixleza.Controls.ILabel
  Friend WithEvents IPanel2 As Ixleza.Controls.IPanel
  Friend WithEvents IToolbar1 As Ixleza.Controls.IToolbar
  Friend WithEvents CtlVzhled1 As Core.ctlVzhled
  Friend WithEvents lblFMNotWritten As Ixleza.Controls.ILabel
  Friend WithEvents ILabel7 As Ixleza.Controls.ILabel
  Friend WithEvents IPanel3 As Ixleza.Controls.IPanel
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
  Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
