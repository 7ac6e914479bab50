<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmList_Karty
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CtlVzhled1 As Core.ctlVzhled
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmList_Karty))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("vzhled")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Filtr")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnImport")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Historie")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prevod")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NavrhnoutPrevod")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tisk")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Filtr")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnImport")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Historie")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnImport")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Filtr")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Merge")
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Merge")
        Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tisk")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TiskMezistena")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TiskStitku")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TiskMezistena")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Historie")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NavrhnoutPrevod")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TiskStitku")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("vzhled")
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CtlVzhled1 = New Core.ctlVzhled()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.IxleZaGrid1 = New Core.IxleZaGrid()
        Me.InfoLabel1 = New Core.InfoLabel()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.CtlVzhled1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(903, 522)
        Me.Panel1.TabIndex = 429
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
        Me.CtlVzhled1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.CtlVzhled1.Grid = Nothing
        Me.CtlVzhled1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.CtlVzhled1.HiddenColumns = ""
        Me.CtlVzhled1.Location = New System.Drawing.Point(126, 137)
        Me.CtlVzhled1.Name = "CtlVzhled1"
        Me.CtlVzhled1.Size = New System.Drawing.Size(75, 22)
        Me.CtlVzhled1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1_Fill_Panel)
        Me.Panel2.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel2.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel2.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel2.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(903, 522)
        Me.Panel2.TabIndex = 308
        '
        'Panel1_Fill_Panel
        '
        '
        'Panel1_Fill_Panel.ClientArea
        '
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.IxleZaGrid1)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.InfoLabel1)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo1)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(903, 497)
        Me.Panel1_Fill_Panel.TabIndex = 0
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
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.IxleZaGrid1, "mn_PopUp")
        Me.IxleZaGrid1.DefaultPageSize = 10000
        Me.IxleZaGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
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
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 22)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.IxleZaGrid1.Pager = PagingInfo1
        Me.IxleZaGrid1.PagerEnabled = False
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Circular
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
        Me.IxleZaGrid1.Size = New System.Drawing.Size(903, 453)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 296
        Me.IxleZaGrid1.Text = "IxleZaGrid1"
        Me.IxleZaGrid1.ViewAddButton = False
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = " "
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Warning
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(903, 22)
        Me.InfoLabel1.TabIndex = 291
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.IxleZaGrid1
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 475)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(903, 22)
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
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.White
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 497)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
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
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ControlContainerTool1, PopupMenuTool1, ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, PopupMenuTool2, PopupMenuTool3, ButtonTool6})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance2.Image = Global.IxleZa.Sklad.My.Resources.Resources.Edit
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool7.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool7.SharedPropsInternal.Tag = "<LS:429#>"
        ButtonTool8.SharedPropsInternal.Caption = "Převést"
        ButtonTool8.SharedPropsInternal.Tag = "<LS:430#>"
        Appearance3.Image = Global.IxleZa.Sklad.My.Resources.Resources.Printer_16
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool9.SharedPropsInternal.Caption = "Tisk"
        ButtonTool9.SharedPropsInternal.Tag = "<LS:431#>"
        Appearance4.Image = Global.IxleZa.Sklad.My.Resources.Resources.Save_Move_Up
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool10.SharedPropsInternal.Caption = "Export"
        ButtonTool10.SharedPropsInternal.Tag = "<LS:432#>"
        PopupMenuTool4.SharedPropsInternal.Caption = "mn_PopUp"
        PopupMenuTool4.SharedPropsInternal.Visible = False
        ButtonTool12.InstanceProps.IsFirstInGroup = True
        ButtonTool14.InstanceProps.IsFirstInGroup = True
        PopupMenuTool5.InstanceProps.IsFirstInGroup = True
        PopupMenuTool6.InstanceProps.IsFirstInGroup = True
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        ButtonTool16.InstanceProps.IsFirstInGroup = True
        ButtonTool17.InstanceProps.IsFirstInGroup = True
        ButtonTool18.InstanceProps.IsFirstInGroup = True
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, PopupMenuTool5, PopupMenuTool6, ButtonTool15, ButtonTool16, PopupMenuTool7, ButtonTool17, ButtonTool18})
        Appearance5.Image = Global.IxleZa.Sklad.My.Resources.Resources.refresh_16
        ButtonTool19.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool19.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool19.SharedPropsInternal.Tag = "<LS:433#>"
        Appearance6.Image = Global.IxleZa.Sklad.My.Resources.Resources.Delete
        ButtonTool20.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool20.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool20.SharedPropsInternal.Tag = "<LS:434#>"
        Appearance7.Image = Global.IxleZa.Sklad.My.Resources.Resources._New
        ButtonTool21.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool21.SharedPropsInternal.Caption = "Nová"
        ButtonTool21.SharedPropsInternal.Tag = "<LS:435#>"
        Appearance8.Image = Global.IxleZa.Sklad.My.Resources.Resources.Save_Move_Down1
        ButtonTool22.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool22.SharedPropsInternal.Caption = "Import minim a maxim"
        ButtonTool22.SharedPropsInternal.Tag = "<LS:436#>"
        Appearance9.Image = Global.IxleZa.Sklad.My.Resources.Resources.Save_Move_Down1
        PopupMenuTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        PopupMenuTool8.SharedPropsInternal.Caption = "Import"
        PopupMenuTool8.SharedPropsInternal.Tag = "<LS:437#>"
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool23})
        Appearance10.Image = Global.IxleZa.Sklad.My.Resources.Resources.Filter_Active_16
        ButtonTool24.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        ButtonTool24.SharedPropsInternal.Caption = "Filtr"
        ButtonTool25.SharedPropsInternal.Caption = "Sloučení skladových karet"
        PopupMenuTool9.SharedPropsInternal.Caption = "Nástroje"
        PopupMenuTool9.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.DefaultForToolType
        PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool26})
        Appearance11.Image = Global.IxleZa.Sklad.My.Resources.Resources.Printer_16
        PopupMenuTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        PopupMenuTool10.SharedPropsInternal.Caption = "Tisk"
        PopupMenuTool10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool27, ButtonTool28})
        Appearance12.Image = Global.IxleZa.Sklad.My.Resources.Resources.Printer_16
        ButtonTool29.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        ButtonTool29.SharedPropsInternal.Caption = "Tisk šítku na mezistěnu"
        Appearance13.Image = Global.IxleZa.Sklad.My.Resources.Resources.clockhistory_16
        ButtonTool30.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        ButtonTool30.SharedPropsInternal.Caption = "Historie karet"
        ButtonTool31.SharedPropsInternal.Caption = "Navrhnout převod na jiný sklad"
        Appearance14.Image = Global.IxleZa.Sklad.My.Resources.Resources.Printer_16
        ButtonTool32.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool32.SharedPropsInternal.Caption = "Tisk štítků"
        ControlContainerTool2.ControlName = "CtlVzhled1"
        ControlContainerTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ControlContainerTool2.SharedPropsInternal.Width = 75
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, PopupMenuTool4, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, PopupMenuTool8, ButtonTool24, ButtonTool25, PopupMenuTool9, PopupMenuTool10, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, ControlContainerTool2})
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.White
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(903, 25)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 497)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.White
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 522)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(903, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.White
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(903, 25)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2015, 11, 2, 10, 43, 10, 396)
        Me.IFormMainBar1.DateTo = New Date(2015, 11, 2, 10, 43, 10, 396)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.None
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(903, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.None
        Me.IFormMainBar1.TabIndex = 430
        Me.IFormMainBar1.Text = "Skladové karty"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = True
        Me.IFormMainBar1.ViewShowButton = True
        Me.IFormMainBar1.ViewToolBox = True
        '
        'frmList_Karty
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(903, 557)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "frmList_Karty"
        Me.Tag = "<LS:4#>"
        Me.Text = "Skladové karty"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
