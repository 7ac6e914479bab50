Partial Class sklad_Vydane_JineObdobi
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance
        Dim ButtonTool1055 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool1056 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool1057 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool1058 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool1059 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool1060 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool1061 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool1062 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool1063 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool1064 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim resources As System.ComponentModel.ComponentResourceManager
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        PopupMenuTool2 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_popUp")
        ButtonTool1064 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        ButtonTool1058 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Restrictions")
        ButtonTool1063 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        ButtonTool1057 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Appearance1 = New Infragistics.Win.Appearance
        PopupMenuTool1 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_popUp")
        ButtonTool1061 = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenDoklad")
        ButtonTool1062 = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenDodList")
        ButtonTool1059 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Appearance2 = New Infragistics.Win.Appearance
        ButtonTool1060 = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenDoklad")
        Appearance3 = New Infragistics.Win.Appearance
        ButtonTool1055 = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenDodList")
        Appearance4 = New Infragistics.Win.Appearance
        ButtonTool1056 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Restrictions")
        Appearance5 = New Infragistics.Win.Appearance
        resources = New System.ComponentModel.ComponentResourceManager(GetType(sklad_Vydane_JineObdobi))
        PagingInfo1 = New Core.IxleZaGrid.PagingInfo
        Appearance18 = New Infragistics.Win.Appearance
        Appearance21 = New Infragistics.Win.Appearance
        Appearance10 = New Infragistics.Win.Appearance
        Appearance15 = New Infragistics.Win.Appearance
        Appearance16 = New Infragistics.Win.Appearance
        Appearance20 = New Infragistics.Win.Appearance
        Appearance22 = New Infragistics.Win.Appearance
        Appearance17 = New Infragistics.Win.Appearance
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.Grd = New Core.IxleZaGrid
        Me.AxGridInfo1 = New Core.AXGridInfo
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.pnTools = New System.Windows.Forms.Panel
        Me.btnNacist = New Ixleza.Controls.NButton(Me.components)
        Me.pnObdobi = New System.Windows.Forms.Panel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.cboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.cboRok = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.IxlezaCaptionSublist1 = New Core.IxlezaCaptionSublist
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTools.SuspendLayout()
        Me.pnObdobi.SuspendLayout()
        CType(Me.cboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel1
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        PopupMenuTool2.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool2, ButtonTool1064, ButtonTool1058, ButtonTool1063})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Edge
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance1.Image = Global.IxleZa.Statistiky.My.Resources.Resources.Refresh_16
        ButtonTool1057.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool1057.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool1057.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        PopupMenuTool1.SharedPropsInternal.Caption = "Vazby"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1061, ButtonTool1062})
        Appearance2.Image = Global.IxleZa.Statistiky.My.Resources.Resources.Save_Move_Up
        ButtonTool1059.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool1059.SharedPropsInternal.Caption = "Export"
        Appearance3.Image = Global.IxleZa.Statistiky.My.Resources.Resources.Shortcut_16
        ButtonTool1060.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool1060.SharedPropsInternal.Caption = "Doklad"
        Appearance4.Image = Global.IxleZa.Statistiky.My.Resources.Resources.Shortcut_16
        ButtonTool1055.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool1055.SharedPropsInternal.Caption = "Dodací list"
        Appearance5.Image = Global.IxleZa.Statistiky.My.Resources.Resources.Secure16
        ButtonTool1056.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool1056.SharedPropsInternal.Caption = "Nastavit přístup"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1057, PopupMenuTool1, ButtonTool1059, ButtonTool1060, ButtonTool1055, ButtonTool1056})
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel1_Fill_Panel)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 69)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1030, 443)
        Me.Panel1.TabIndex = 226
        '
        'Panel1_Fill_Panel
        '
        '
        'Panel1_Fill_Panel.ClientArea
        '
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.Grd)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo1)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 50)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(1030, 393)
        Me.Panel1_Fill_Panel.TabIndex = 0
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
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mn_popUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultPageSize = 10000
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
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.UpdatingStatus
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
        Me.Grd.Size = New System.Drawing.Size(1030, 371)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 210
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChange
        Me.Grd.ViewAddButton = False
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 371)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(1030, 22)
        Me.AxGridInfo1.TabIndex = 215
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 50)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 393)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1030, 50)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 393)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 443)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1030, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1030, 50)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'pnTools
        '
        Me.pnTools.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnTools.Controls.Add(Me.btnNacist)
        Me.pnTools.Controls.Add(Me.pnObdobi)
        Me.pnTools.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTools.Location = New System.Drawing.Point(0, 0)
        Me.pnTools.Name = "pnTools"
        Me.pnTools.Padding = New System.Windows.Forms.Padding(5)
        Me.pnTools.Size = New System.Drawing.Size(1030, 38)
        Me.pnTools.TabIndex = 226
        '
        'btnNacist
        '
        Appearance18.BackColor = System.Drawing.Color.LightGray
        Appearance18.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance18.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance18.BorderColor = System.Drawing.Color.DarkGray
        Appearance18.FontData.BoldAsString = "False"
        Appearance18.TextHAlignAsString = "Center"
        Appearance18.TextVAlignAsString = "Middle"
        Me.btnNacist.Appearance = Appearance18
        Me.btnNacist.AutoTranslate = True
        Me.btnNacist.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnNacist.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.[Default]
        Me.btnNacist.Checked = False
        Me.btnNacist.Dock = System.Windows.Forms.DockStyle.Left
        Appearance21.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance21.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance21.ForeColor = System.Drawing.Color.White
        Me.btnNacist.HotTrackAppearance = Appearance21
        Me.btnNacist.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnNacist.Location = New System.Drawing.Point(421, 5)
        Me.btnNacist.Name = "btnNacist"
        Me.btnNacist.Size = New System.Drawing.Size(90, 28)
        Me.btnNacist.TabIndex = 7
        Me.btnNacist.Text = "Zobrazit"
        Me.btnNacist.UseAppStyling = False
        Me.btnNacist.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnNacist.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pnObdobi
        '
        Me.pnObdobi.BackColor = System.Drawing.Color.Transparent
        Me.pnObdobi.Controls.Add(Me.ILabel1)
        Me.pnObdobi.Controls.Add(Me.cboMesic)
        Me.pnObdobi.Controls.Add(Me.ILabel2)
        Me.pnObdobi.Controls.Add(Me.cboRok)
        Me.pnObdobi.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnObdobi.Location = New System.Drawing.Point(5, 5)
        Me.pnObdobi.Name = "pnObdobi"
        Me.pnObdobi.Size = New System.Drawing.Size(416, 28)
        Me.pnObdobi.TabIndex = 8
        '
        'ILabel1
        '
        Appearance10.FontData.SizeInPoints = 10.0!
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance10
        Me.ILabel1.AutoSize = True
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(4, 5)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel1.Size = New System.Drawing.Size(95, 17)
        Me.ILabel1.TabIndex = 10
        Me.ILabel1.Text = "Období (rok):"
        '
        'cboMesic
        '
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.FontData.SizeInPoints = 12.0!
        Appearance15.TextHAlignAsString = "Center"
        Me.cboMesic.Appearance = Appearance15
        Me.cboMesic.AutoSize = False
        Me.cboMesic.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Appearance16.BackColor = System.Drawing.Color.Gainsboro
        Appearance16.ForeColor = System.Drawing.Color.Black
        Me.cboMesic.ButtonAppearance = Appearance16
        Me.cboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ToolBar
        Me.cboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMesic.Location = New System.Drawing.Point(323, 0)
        Me.cboMesic.MaxDropDownItems = 12
        Me.cboMesic.Name = "cboMesic"
        Me.cboMesic.Size = New System.Drawing.Size(76, 28)
        Me.cboMesic.TabIndex = 7
        Me.cboMesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel2
        '
        Appearance20.FontData.SizeInPoints = 10.0!
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance20
        Me.ILabel2.AutoSize = True
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(205, 5)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel2.Size = New System.Drawing.Size(112, 17)
        Me.ILabel2.TabIndex = 9
        Me.ILabel2.Text = "Období (měsíc):"
        '
        'cboRok
        '
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Appearance22.FontData.SizeInPoints = 12.0!
        Appearance22.TextHAlignAsString = "Center"
        Me.cboRok.Appearance = Appearance22
        Me.cboRok.AutoSize = False
        Me.cboRok.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Appearance17.BackColor = System.Drawing.Color.Gainsboro
        Appearance17.ForeColor = System.Drawing.Color.Black
        Me.cboRok.ButtonAppearance = Appearance17
        Me.cboRok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ToolBar
        Me.cboRok.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRok.Location = New System.Drawing.Point(102, 0)
        Me.cboRok.MaxDropDownItems = 12
        Me.cboRok.Name = "cboRok"
        Me.cboRok.Size = New System.Drawing.Size(92, 28)
        Me.cboRok.TabIndex = 6
        Me.cboRok.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 38)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1030, 1)
        Me.Panel4.TabIndex = 234
        '
        'IxlezaCaptionSublist1
        '
        Me.IxlezaCaptionSublist1.AutoSearch = False
        Me.IxlezaCaptionSublist1.DefaultSearchMode = Core.Enums.MetodaHledani.ZACINA
        Me.IxlezaCaptionSublist1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionSublist1.Location = New System.Drawing.Point(0, 39)
        Me.IxlezaCaptionSublist1.Name = "IxlezaCaptionSublist1"
        Me.IxlezaCaptionSublist1.NavigatedGrid = Nothing
        Me.IxlezaCaptionSublist1.SearchText = ""
        Me.IxlezaCaptionSublist1.Size = New System.Drawing.Size(1030, 30)
        Me.IxlezaCaptionSublist1.TabIndex = 227
        Me.IxlezaCaptionSublist1.ViewGridLayout = True
        Me.IxlezaCaptionSublist1.ViewSearch = True
        Me.IxlezaCaptionSublist1.ViewSearchOptions = True
        '
        'sklad_Vydane_JineObdobi
        '
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaptionSublist1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.pnTools)
        Me.Name = "sklad_Vydane_JineObdobi"
        Me.Size = New System.Drawing.Size(1030, 512)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTools.ResumeLayout(False)
        Me.pnObdobi.ResumeLayout(False)
        Me.pnObdobi.PerformLayout()
        CType(Me.cboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IxlezaCaptionSublist1 As Core.IxlezaCaptionSublist
    Friend WithEvents pnTools As System.Windows.Forms.Panel
    Friend WithEvents btnNacist As Ixleza.Controls.NButton
    Friend WithEvents pnObdobi As System.Windows.Forms.Panel
    Friend WithEvents cboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboRok As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
End Class
