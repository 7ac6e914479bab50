Partial Class FrmHodnotaSkladu
    Inherits Ixleza.Controls.IForm

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmHodnotaSkladu))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnVazby")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Me.IxleZaGrid1 = New Core.IxleZaGrid()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.FrmHodnotaSkladu_Fill_Panel = New System.Windows.Forms.Panel()
        Me.FrmHodnotaSkladu_Fill_Panel_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter()
        Me.UltraExplorerBar1 = New Ixleza.Controls.IExplorerBar()
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.FrmHodnotaSkladu_Fill_Panel.SuspendLayout()
        Me.FrmHodnotaSkladu_Fill_Panel_Fill_Panel.SuspendLayout()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.IxleZaGrid1, "mn_PopUp")
        Me.IxleZaGrid1.DefaultPageSize = 10000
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
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.IxleZaGrid1.Pager = PagingInfo1
        Me.IxleZaGrid1.PagerEnabled = False
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.None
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
        Me.IxleZaGrid1.Size = New System.Drawing.Size(627, 473)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 391
        Me.IxleZaGrid1.Text = "IxleZaGrid1"
        Me.IxleZaGrid1.ViewAddButton = False
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        '
        'Appearance1
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.Appearance = Appearance1
        Me.UltraToolbarsManager1.DesignerFlags = 1
        '
        'Appearance2
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.BackColor2 = System.Drawing.Color.Transparent
        Me.UltraToolbarsManager1.DockAreaAppearance = Appearance2
        Me.UltraToolbarsManager1.DockWithinContainer = Me.FrmHodnotaSkladu_Fill_Panel
        Me.UltraToolbarsManager1.LockToolbars = True
        '
        'Appearance3
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraToolbarsManager1.MenuSettings.Appearance = Appearance3
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2010
        '
        'Tools
        '
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.FloatingLocation = New System.Drawing.Point(614, 495)
        UltraToolbar1.FloatingSize = New System.Drawing.Size(121, 72)
        PopupMenuTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool1, ButtonTool2})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        '
        'Appearance4
        '
        Appearance4.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.ToolbarSettings.Appearance = Appearance4
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        '
        'Appearance5
        '
        Appearance5.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.ToolbarSettings.ToolAppearance = Appearance5
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupMenuTool2.SharedPropsInternal.Caption = "mn_PopUp"
        PopupMenuTool2.SharedPropsInternal.Visible = False
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4})
        '
        'Appearance6
        '
        Appearance6.Image = My.Resources.Resources.Save_Move_Up
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool5.SharedPropsInternal.Caption = "Export"
        '
        'Appearance7
        '
        Appearance7.Image = My.Resources.Resources.Refresh_16
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool6.SharedPropsInternal.Caption = "Aktualizovat"
        PopupMenuTool3.SharedPropsInternal.Caption = "mnVazby"
        PopupMenuTool4.SharedPropsInternal.Caption = "PopupMenuTool1"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool2, ButtonTool5, ButtonTool6, PopupMenuTool3, PopupMenuTool4})
        '
        'FrmHodnotaSkladu_Fill_Panel
        '
        Me.FrmHodnotaSkladu_Fill_Panel.Controls.Add(Me.FrmHodnotaSkladu_Fill_Panel_Fill_Panel)
        Me.FrmHodnotaSkladu_Fill_Panel.Controls.Add(Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Left)
        Me.FrmHodnotaSkladu_Fill_Panel.Controls.Add(Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Right)
        Me.FrmHodnotaSkladu_Fill_Panel.Controls.Add(Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Bottom)
        Me.FrmHodnotaSkladu_Fill_Panel.Controls.Add(Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Top)
        Me.FrmHodnotaSkladu_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmHodnotaSkladu_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmHodnotaSkladu_Fill_Panel.Location = New System.Drawing.Point(0, 35)
        Me.FrmHodnotaSkladu_Fill_Panel.Name = "FrmHodnotaSkladu_Fill_Panel"
        Me.FrmHodnotaSkladu_Fill_Panel.Size = New System.Drawing.Size(833, 503)
        Me.FrmHodnotaSkladu_Fill_Panel.TabIndex = 0
        '
        'FrmHodnotaSkladu_Fill_Panel_Fill_Panel
        '
        Me.FrmHodnotaSkladu_Fill_Panel_Fill_Panel.Controls.Add(Me.IxleZaGrid1)
        Me.FrmHodnotaSkladu_Fill_Panel_Fill_Panel.Controls.Add(Me.UltraSplitter1)
        Me.FrmHodnotaSkladu_Fill_Panel_Fill_Panel.Controls.Add(Me.UltraExplorerBar1)
        Me.FrmHodnotaSkladu_Fill_Panel_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmHodnotaSkladu_Fill_Panel_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmHodnotaSkladu_Fill_Panel_Fill_Panel.Location = New System.Drawing.Point(0, 30)
        Me.FrmHodnotaSkladu_Fill_Panel_Fill_Panel.Name = "FrmHodnotaSkladu_Fill_Panel_Fill_Panel"
        Me.FrmHodnotaSkladu_Fill_Panel_Fill_Panel.Size = New System.Drawing.Size(833, 473)
        Me.FrmHodnotaSkladu_Fill_Panel_Fill_Panel.TabIndex = 0
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraSplitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraSplitter1.Location = New System.Drawing.Point(627, 0)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 100
        Me.UltraSplitter1.Size = New System.Drawing.Size(10, 473)
        Me.UltraSplitter1.TabIndex = 393
        '
        'UltraExplorerBar1
        '
        Me.UltraExplorerBar1.AcceptsFocus = Infragistics.Win.DefaultableBoolean.False
        Appearance8.BackColor = System.Drawing.Color.Gainsboro
        Appearance8.BackColor2 = System.Drawing.Color.White
        Me.UltraExplorerBar1.Appearance = Appearance8
        Me.UltraExplorerBar1.AutoTranslate = True
        Me.UltraExplorerBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Right
        UltraExplorerBarItem2.Key = "hsd"
        UltraExplorerBarItem2.Text = "Inventarizace zásob"
        UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem2})
        UltraExplorerBarGroup2.Text = "Související odkazy"
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup2})
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.UltraExplorerBar1.ItemSettings.AppearancesSmall.Appearance = Appearance9
        Appearance10.FontData.UnderlineAsString = "True"
        Appearance10.ForeColor = System.Drawing.Color.RoyalBlue
        Me.UltraExplorerBar1.ItemSettings.AppearancesSmall.HotTrackAppearance = Appearance10
        Me.UltraExplorerBar1.ItemSettings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.False
        Me.UltraExplorerBar1.Location = New System.Drawing.Point(637, 0)
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        Me.UltraExplorerBar1.Size = New System.Drawing.Size(196, 473)
        Me.UltraExplorerBar1.TabIndex = 392
        Me.UltraExplorerBar1.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.VisualStudio2005
        '
        '_FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Left
        '
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Transparent
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.Color.Black
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 30)
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Left.Name = "_FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Left"
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 473)
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Right
        '
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Transparent
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.Color.Black
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(833, 30)
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Right.Name = "_FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Right"
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 473)
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Top
        '
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Transparent
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.Color.Black
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Top.Name = "_FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Top"
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(833, 30)
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Bottom
        '
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Transparent
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.Color.Black
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 503)
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Bottom.Name = "_FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Bottom"
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(833, 0)
        Me._FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10)
        Me.IFormMainBar1.Size = New System.Drawing.Size(833, 35)
        Me.IFormMainBar1.TabIndex = 391
        Me.IFormMainBar1.Text = "Přehled skladů"
        '
        'FrmHodnotaSkladu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(833, 538)
        Me.Controls.Add(Me.FrmHodnotaSkladu_Fill_Panel)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "FrmHodnotaSkladu"
        Me.Tag = ""
        Me.Text = "Přehled skladů"
        Me.FrmHodnotaSkladu_Fill_Panel.ResumeLayout(False)
        Me.FrmHodnotaSkladu_Fill_Panel_Fill_Panel.ResumeLayout(False)
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmHodnotaSkladu_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents FrmHodnotaSkladu_Fill_Panel_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmHodnotaSkladu_Fill_Panel_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents UltraExplorerBar1 As Ixleza.Controls.IExplorerBar
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
End Class
