<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmObrazky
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmObrazky))
        Dim GridPaging1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim Tools As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
        Dim Delete4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Import2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim Export1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ExportImages As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ExportImages")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim Refresh2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Delete3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Export As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Refresh1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim Delete1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Export2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Refresh As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim Import As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ExportImages1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ExportImages")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UpdateSize As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UpdateSize")
        Dim Tools2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
        Dim UpdateSize1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UpdateSize")
        Me.frmTecDocCC_Number_Fill_Panel = New System.Windows.Forms.Panel()
        Me.IxleZaGrid1 = New Core.IxleZaGrid()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnPreview = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblImageInfo = New Ixleza.Controls.ILabel()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.LblCaptZustatek = New Ixleza.Controls.ILabel()
        Me.imgPreview = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.LblCelkem = New Ixleza.Controls.ILabel()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel3_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me._Panel3_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel3_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel3_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel3_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.frmTecDocCC_Number_Fill_Panel.SuspendLayout()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPreview.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel3_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel3_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'frmTecDocCC_Number_Fill_Panel
        '
        Me.frmTecDocCC_Number_Fill_Panel.Controls.Add(Me.IxleZaGrid1)
        Me.frmTecDocCC_Number_Fill_Panel.Controls.Add(Me.AxGridInfo1)
        Me.frmTecDocCC_Number_Fill_Panel.Controls.Add(Me.Panel1)
        Me.frmTecDocCC_Number_Fill_Panel.Controls.Add(Me.pnPreview)
        Me.frmTecDocCC_Number_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmTecDocCC_Number_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmTecDocCC_Number_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.frmTecDocCC_Number_Fill_Panel.Name = "frmTecDocCC_Number_Fill_Panel"
        Me.frmTecDocCC_Number_Fill_Panel.Size = New System.Drawing.Size(1052, 492)
        Me.frmTecDocCC_Number_Fill_Panel.TabIndex = 10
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
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 0)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.NoItemsLabel = "Žádné položky ke zobrazení"
        GridPaging1.ColumnForCount = "ID"
        GridPaging1.ColumnSortOver = "Kod_Zbozi"
        GridPaging1.CurrentPageIndex = 1
        GridPaging1.PageSize = 10000
        GridPaging1.Rows = 0
        Me.IxleZaGrid1.Pager = GridPaging1
        Me.IxleZaGrid1.PagerEnabled = False
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Border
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
        Me.IxleZaGrid1.Size = New System.Drawing.Size(750, 470)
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
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 470)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(750, 22)
        Me.AxGridInfo1.TabIndex = 4
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(750, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1, 492)
        Me.Panel1.TabIndex = 5
        '
        'pnPreview
        '
        Me.pnPreview.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pnPreview.Controls.Add(Me.Panel2)
        Me.pnPreview.Controls.Add(Me.MenuSplitterH1)
        Me.pnPreview.Controls.Add(Me.LblCaptZustatek)
        Me.pnPreview.Controls.Add(Me.imgPreview)
        Me.pnPreview.Controls.Add(Me.LblCelkem)
        Me.pnPreview.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnPreview.Location = New System.Drawing.Point(751, 0)
        Me.pnPreview.Name = "pnPreview"
        Me.pnPreview.Padding = New System.Windows.Forms.Padding(10)
        Me.pnPreview.Size = New System.Drawing.Size(301, 492)
        Me.pnPreview.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblImageInfo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(10, 278)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.Panel2.Size = New System.Drawing.Size(281, 139)
        Me.Panel2.TabIndex = 272
        '
        'lblImageInfo
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Top"
        Me.lblImageInfo.Appearance = Appearance1
        Me.lblImageInfo.AutoTranslate = True
        Me.lblImageInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblImageInfo.Location = New System.Drawing.Point(0, 10)
        Me.lblImageInfo.Name = "lblImageInfo"
        Me.lblImageInfo.Size = New System.Drawing.Size(281, 131)
        Me.lblImageInfo.TabIndex = 274
        Me.lblImageInfo.Tag = ""
        Me.lblImageInfo.Text = "Velková velikost obrázků"
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuSplitterH1.Location = New System.Drawing.Point(10, 417)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(281, 2)
        Me.MenuSplitterH1.TabIndex = 270
        '
        'LblCaptZustatek
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblCaptZustatek.Appearance = Appearance2
        Me.LblCaptZustatek.AutoTranslate = True
        Me.LblCaptZustatek.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LblCaptZustatek.Location = New System.Drawing.Point(10, 419)
        Me.LblCaptZustatek.Name = "LblCaptZustatek"
        Me.LblCaptZustatek.Size = New System.Drawing.Size(281, 26)
        Me.LblCaptZustatek.TabIndex = 273
        Me.LblCaptZustatek.Tag = ""
        Me.LblCaptZustatek.Text = "Celková velikost obrázků"
        '
        'imgPreview
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.imgPreview.Appearance = Appearance3
        Me.imgPreview.BorderShadowColor = System.Drawing.Color.Empty
        Me.imgPreview.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.imgPreview.Dock = System.Windows.Forms.DockStyle.Top
        Me.imgPreview.Location = New System.Drawing.Point(10, 10)
        Me.imgPreview.Name = "imgPreview"
        Me.imgPreview.Size = New System.Drawing.Size(281, 268)
        Me.imgPreview.TabIndex = 271
        '
        'LblCelkem
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.SizeInPoints = 18.0!
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblCelkem.Appearance = Appearance4
        Me.LblCelkem.AutoTranslate = True
        Me.LblCelkem.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LblCelkem.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LblCelkem.Location = New System.Drawing.Point(10, 445)
        Me.LblCelkem.Name = "LblCelkem"
        Me.LblCelkem.Size = New System.Drawing.Size(281, 37)
        Me.LblCelkem.TabIndex = 269
        Me.LblCelkem.Text = "888 000 000,00,-"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel3
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        Delete4.InstanceProps.IsFirstInGroup = True
        Import2.InstanceProps.IsFirstInGroup = True
        ExportImages.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, Tools, Delete4, Import2, Export1, ExportImages, LabelTool1, Refresh2})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Appearance6.Image = My.Resources.Resources.close_16_a
        Delete3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        Delete3.SharedPropsInternal.Caption = "Odstranit"
        Delete3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance7.Image = My.Resources.Resources.Save_Move_Up
        Export.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        Export.SharedPropsInternal.Caption = "Export"
        Export.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance5.Image = My.Resources.Resources.Refresh_16
        Refresh1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        Refresh1.SharedPropsInternal.Caption = "Aktualizovat"
        Refresh1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Refresh1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        PopupMenuTool2.SharedPropsInternal.Caption = "Možnosti"
        Export2.InstanceProps.IsFirstInGroup = True
        Refresh.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Delete1, Export2, Refresh})
        LabelTool2.SharedPropsInternal.Spring = True
        Appearance8.Image = My.Resources.Resources.Save_Move_Down1
        Import.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        Import.SharedPropsInternal.Caption = "Import"
        Import.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance9.Image = My.Resources.Resources.Save_Move_Up
        ExportImages1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ExportImages1.SharedPropsInternal.Caption = "Export obrázků"
        ExportImages1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UpdateSize.SharedPropsInternal.Caption = "Aktualizovat velikost"
        Tools2.SharedPropsInternal.Caption = "Nástroje"
        Tools2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {UpdateSize1})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Delete3, Export, Refresh1, PopupMenuTool2, LabelTool2, Import, ExportImages1, UpdateSize, Tools2})
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel3_Fill_Panel)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Left)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Right)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Bottom)
        Me.Panel3.Controls.Add(Me._Panel3_Toolbars_Dock_Area_Top)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 35)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1052, 517)
        Me.Panel3.TabIndex = 15
        '
        'Panel3_Fill_Panel
        '
        Me.Panel3_Fill_Panel.ClientArea.Controls.Add(Me.frmTecDocCC_Number_Fill_Panel)
        Me.Panel3_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel3_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.Panel3_Fill_Panel.Name = "Panel3_Fill_Panel"
        Me.Panel3_Fill_Panel.Size = New System.Drawing.Size(1052, 492)
        Me.Panel3_Fill_Panel.TabIndex = 0
        '
        '_Panel3_Toolbars_Dock_Area_Left
        '
        Me._Panel3_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel3_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel3_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Panel3_Toolbars_Dock_Area_Left.Name = "_Panel3_Toolbars_Dock_Area_Left"
        Me._Panel3_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 492)
        Me._Panel3_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel3_Toolbars_Dock_Area_Right
        '
        Me._Panel3_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel3_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel3_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1052, 25)
        Me._Panel3_Toolbars_Dock_Area_Right.Name = "_Panel3_Toolbars_Dock_Area_Right"
        Me._Panel3_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 492)
        Me._Panel3_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel3_Toolbars_Dock_Area_Bottom
        '
        Me._Panel3_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel3_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel3_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 517)
        Me._Panel3_Toolbars_Dock_Area_Bottom.Name = "_Panel3_Toolbars_Dock_Area_Bottom"
        Me._Panel3_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1052, 0)
        Me._Panel3_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel3_Toolbars_Dock_Area_Top
        '
        Me._Panel3_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel3_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel3_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel3_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel3_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel3_Toolbars_Dock_Area_Top.Name = "_Panel3_Toolbars_Dock_Area_Top"
        Me._Panel3_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1052, 25)
        Me._Panel3_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10)
        Me.IFormMainBar1.Size = New System.Drawing.Size(1052, 35)
        Me.IFormMainBar1.TabIndex = 16
        Me.IFormMainBar1.Text = "PM - Přehled obrázků"
        '
        'frmObrazky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1052, 552)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "frmObrazky"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Přehled obrázků"
        Me.frmTecDocCC_Number_Fill_Panel.ResumeLayout(False)
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPreview.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel3_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents frmTecDocCC_Number_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents pnPreview As System.Windows.Forms.Panel
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblCelkem As Ixleza.Controls.ILabel
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents imgPreview As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblCaptZustatek As Ixleza.Controls.ILabel
    Friend WithEvents lblImageInfo As Ixleza.Controls.ILabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel3_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel3_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
End Class
