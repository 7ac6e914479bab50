<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Inventura_PrijemVydej
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPKS")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPK")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ExportItems")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nový")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EditPrice")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPKS")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPK")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ExportItems")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zapsat")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Navrh")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EditPrice")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnItems")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EditPrice")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPKS")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPK")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ExportItems")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPKS")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPK")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ExportItems")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Synaptic_Inventura_PrijemVydej))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel4_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.grdRozdily = New Core.IxleZaGrid()
        Me.AxGridInfo2 = New Core.AXGridInfo()
        Me._Panel4_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel4_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel4_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel4_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkAktualUzaverka = New Ixleza.Controls.ISwitch()
        Me.btnTiskZaverky = New Ixleza.Controls.NButton(Me.components)
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btnZapis = New Ixleza.Controls.NButton(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnNacteni = New Ixleza.Controls.NButton(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.IxlezaCaptionSublist1 = New Core.IxlezaCaptionSublist()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel4_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel4_Fill_Panel.SuspendLayout()
        CType(Me.grdRozdily, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.chkAktualUzaverka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel4
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool5.SharedPropsInternal.Caption = "Nový"
        ButtonTool5.SharedPropsInternal.Tag = "<LS:210#>"
        Appearance1.Image = My.Resources.Resources.Zastupce
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool6.SharedPropsInternal.Caption = "Skladový doklad"
        Appearance2.Image = My.Resources.Resources.close_16_a
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool7.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool7.SharedPropsInternal.Tag = "<LS:212#>"
        PopupMenuTool2.SharedPropsInternal.Caption = "Možnosti"
        PopupMenuTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool9.InstanceProps.IsFirstInGroup = True
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        ButtonTool12.InstanceProps.IsFirstInGroup = True
        ButtonTool13.InstanceProps.IsFirstInGroup = True
        ButtonTool14.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14})
        Appearance3.Image = My.Resources.Resources.Tool
        ButtonTool15.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool15.SharedPropsInternal.Caption = "Zapsat na sklad"
        ButtonTool15.SharedPropsInternal.Tag = "<LS:214#>"
        ButtonTool16.SharedPropsInternal.Caption = "Návrh"
        Appearance4.Image = My.Resources.Resources.Pen_16
        ButtonTool17.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool17.SharedPropsInternal.Caption = "Upravit cenu"
        PopupMenuTool3.SharedPropsInternal.Caption = "Možnosti"
        ButtonTool19.InstanceProps.IsFirstInGroup = True
        ButtonTool20.InstanceProps.IsFirstInGroup = True
        ButtonTool22.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22})
        Appearance5.Image = My.Resources.Resources.Zastupce
        ButtonTool23.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool23.SharedPropsInternal.Caption = "Karta skupiny"
        Appearance6.Image = My.Resources.Resources.Zastupce
        ButtonTool24.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool24.SharedPropsInternal.Caption = "Karta produktu"
        Appearance7.Image = My.Resources.Resources.Save_Move_Up
        ButtonTool25.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool25.SharedPropsInternal.Caption = "Export"
        Appearance8.Image = My.Resources.Resources.Refresh_16
        ButtonTool26.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool26.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool26.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, PopupMenuTool2, ButtonTool15, ButtonTool16, ButtonTool17, PopupMenuTool3, ButtonTool23, ButtonTool24, ButtonTool25, ButtonTool26})
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel4_Fill_Panel)
        Me.Panel4.Controls.Add(Me._Panel4_Toolbars_Dock_Area_Left)
        Me.Panel4.Controls.Add(Me._Panel4_Toolbars_Dock_Area_Right)
        Me.Panel4.Controls.Add(Me._Panel4_Toolbars_Dock_Area_Bottom)
        Me.Panel4.Controls.Add(Me._Panel4_Toolbars_Dock_Area_Top)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 30)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(923, 445)
        Me.Panel4.TabIndex = 306
        '
        'Panel4_Fill_Panel
        '
        '
        'Panel4_Fill_Panel.ClientArea
        '
        Me.Panel4_Fill_Panel.ClientArea.Controls.Add(Me.grdRozdily)
        Me.Panel4_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo2)
        Me.Panel4_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel4_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.Panel4_Fill_Panel.Name = "Panel4_Fill_Panel"
        Me.Panel4_Fill_Panel.Size = New System.Drawing.Size(923, 420)
        Me.Panel4_Fill_Panel.TabIndex = 0
        '
        'grdRozdily
        '
        Me.grdRozdily.AddButtonText = "Nová položka"
        Me.grdRozdily.ApprovingAutoCheck = False
        Me.grdRozdily.ApprovingFieldDocument = ""
        Me.grdRozdily.ApprovingFieldIndicator = ""
        Me.grdRozdily.ApprovingVisibleFields = CType(resources.GetObject("grdRozdily.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.grdRozdily.AutoTranslate = True
        Me.grdRozdily.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.grdRozdily, "mnPopUp")
        Me.grdRozdily.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdRozdily.DefaultPageSize = 10000
        Me.grdRozdily.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdRozdily.HoldSelection = True
        Me.grdRozdily.iAdapter1 = Nothing
        Me.grdRozdily.iAdapter2 = Nothing
        Me.grdRozdily.iChildColumn = ""
        Me.grdRozdily.iDataSet = Nothing
        Me.grdRozdily.iParentColumn = ""
        Me.grdRozdily.iQryLevel1 = ""
        Me.grdRozdily.iQryLevel2 = ""
        Me.grdRozdily.IsSuspended = False
        Me.grdRozdily.Location = New System.Drawing.Point(0, 0)
        Me.grdRozdily.Name = "grdRozdily"
        Me.grdRozdily.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.grdRozdily.Pager = PagingInfo1
        Me.grdRozdily.PagerEnabled = False
        Me.grdRozdily.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Progress
        Me.grdRozdily.RowIndicatorCondition_Black = -1
        Me.grdRozdily.RowIndicatorCondition_Blue = -1
        Me.grdRozdily.RowIndicatorCondition_BlueDark = -1
        Me.grdRozdily.RowIndicatorCondition_BlueLight = -1
        Me.grdRozdily.RowIndicatorCondition_Gray = -1
        Me.grdRozdily.RowIndicatorCondition_GrayDark = -1
        Me.grdRozdily.RowIndicatorCondition_GrayLight = -1
        Me.grdRozdily.RowIndicatorCondition_Green = -1
        Me.grdRozdily.RowIndicatorCondition_GreenLight = -1
        Me.grdRozdily.RowIndicatorCondition_Red = -1
        Me.grdRozdily.RowIndicatorCondition_RedCrimson = -1
        Me.grdRozdily.RowIndicatorCondition_RedDark = -1
        Me.grdRozdily.RowIndicatorCondition_RedLight = -1
        Me.grdRozdily.RowIndicatorCondition_White = -1
        Me.grdRozdily.RowIndicatorCondition_Yelow = -1
        Me.grdRozdily.RowIndicatorCondition_YelowDark = -1
        Me.grdRozdily.RowIndicatorCondition_YelowLight = -1
        Me.grdRozdily.RowIndicatorEnabled = False
        Me.grdRozdily.RowIndicatorFieldData = ""
        Me.grdRozdily.SetDataReadOnly = True
        Me.grdRozdily.Size = New System.Drawing.Size(923, 398)
        Me.grdRozdily.StyleSetName = "gridstyle1"
        Me.grdRozdily.TabIndex = 256
        Me.grdRozdily.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.grdRozdily.ViewAddButton = False
        '
        'AxGridInfo2
        '
        Me.AxGridInfo2.BackColor = System.Drawing.Color.White
        Me.AxGridInfo2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo2.Grid = Me.grdRozdily
        Me.AxGridInfo2.Location = New System.Drawing.Point(0, 398)
        Me.AxGridInfo2.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo2.Name = "AxGridInfo2"
        Me.AxGridInfo2.Size = New System.Drawing.Size(923, 22)
        Me.AxGridInfo2.TabIndex = 295
        Me.AxGridInfo2.ViewHidden = True
        Me.AxGridInfo2.ViewSelected = False
        Me.AxGridInfo2.ViewTimer = False
        Me.AxGridInfo2.ViewTotal = True
        Me.AxGridInfo2.ViewVisible = True
        '
        '_Panel4_Toolbars_Dock_Area_Left
        '
        Me._Panel4_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel4_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel4_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel4_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel4_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Panel4_Toolbars_Dock_Area_Left.Name = "_Panel4_Toolbars_Dock_Area_Left"
        Me._Panel4_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 420)
        Me._Panel4_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel4_Toolbars_Dock_Area_Right
        '
        Me._Panel4_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel4_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel4_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel4_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel4_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(923, 25)
        Me._Panel4_Toolbars_Dock_Area_Right.Name = "_Panel4_Toolbars_Dock_Area_Right"
        Me._Panel4_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 420)
        Me._Panel4_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel4_Toolbars_Dock_Area_Bottom
        '
        Me._Panel4_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel4_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel4_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel4_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel4_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 445)
        Me._Panel4_Toolbars_Dock_Area_Bottom.Name = "_Panel4_Toolbars_Dock_Area_Bottom"
        Me._Panel4_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(923, 0)
        Me._Panel4_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel4_Toolbars_Dock_Area_Top
        '
        Me._Panel4_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel4_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel4_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel4_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel4_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel4_Toolbars_Dock_Area_Top.Name = "_Panel4_Toolbars_Dock_Area_Top"
        Me._Panel4_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(923, 25)
        Me._Panel4_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.Controls.Add(Me.chkAktualUzaverka)
        Me.Panel1.Controls.Add(Me.btnTiskZaverky)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.btnZapis)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.btnNacteni)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(923, 50)
        Me.Panel1.TabIndex = 298
        '
        'chkAktualUzaverka
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.BorderColor = System.Drawing.Color.Transparent
        Appearance9.Image = resources.GetObject("Appearance9.Image")
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkAktualUzaverka.Appearance = Appearance9
        Me.chkAktualUzaverka.BackColor = System.Drawing.Color.Transparent
        Me.chkAktualUzaverka.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkAktualUzaverka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.BorderColor = System.Drawing.Color.Transparent
        Appearance10.Image = resources.GetObject("Appearance10.Image")
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkAktualUzaverka.CheckedAppearance = Appearance10
        Me.chkAktualUzaverka.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkAktualUzaverka.Location = New System.Drawing.Point(667, 5)
        Me.chkAktualUzaverka.Name = "chkAktualUzaverka"
        Me.chkAktualUzaverka.Size = New System.Drawing.Size(251, 40)
        Me.chkAktualUzaverka.Style = Infragistics.Win.EditCheckStyle.Button
        Me.chkAktualUzaverka.TabIndex = 12
        Me.chkAktualUzaverka.Text = "Použít aktualizovanou uzávěrku"
        Me.chkAktualUzaverka.UseAppStyling = False
        Me.chkAktualUzaverka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnTiskZaverky
        '
        Appearance11.BackColor = System.Drawing.Color.LightGray
        Appearance11.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance11.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20Bright
        Appearance11.BorderColor = System.Drawing.Color.DarkGray
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.TextHAlignAsString = "Center"
        Appearance11.TextVAlignAsString = "Middle"
        Me.btnTiskZaverky.Appearance = Appearance11
        Me.btnTiskZaverky.AutoTranslate = True
        Me.btnTiskZaverky.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnTiskZaverky.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnTiskZaverky.Checked = False
        Me.btnTiskZaverky.Dock = System.Windows.Forms.DockStyle.Left
        Appearance12.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance12.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.BorderColor = System.Drawing.Color.FromArgb(0, 100, 180)
        Appearance12.ForeColor = System.Drawing.Color.White
        Me.btnTiskZaverky.HotTrackAppearance = Appearance12
        Me.btnTiskZaverky.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnTiskZaverky.Location = New System.Drawing.Point(365, 5)
        Me.btnTiskZaverky.Name = "btnTiskZaverky"
        Me.btnTiskZaverky.Size = New System.Drawing.Size(118, 40)
        Me.btnTiskZaverky.TabIndex = 7
        Me.btnTiskZaverky.Text = "3. Tisknout rozdíly"
        Me.btnTiskZaverky.UseAppStyling = False
        Me.btnTiskZaverky.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnTiskZaverky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PictureBox2
        '
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox2.Image = My.Resources.Resources.btn_go_right
        Me.PictureBox2.Location = New System.Drawing.Point(309, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(56, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 11
        Me.PictureBox2.TabStop = False
        '
        'btnZapis
        '
        Appearance13.BackColor = System.Drawing.Color.LightGray
        Appearance13.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance13.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20Bright
        Appearance13.BorderColor = System.Drawing.Color.DarkGray
        Appearance13.FontData.BoldAsString = "False"
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.TextVAlignAsString = "Middle"
        Me.btnZapis.Appearance = Appearance13
        Me.btnZapis.AutoTranslate = True
        Me.btnZapis.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnZapis.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnZapis.Checked = False
        Me.btnZapis.Dock = System.Windows.Forms.DockStyle.Left
        Appearance14.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance14.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.Color.FromArgb(0, 100, 180)
        Appearance14.ForeColor = System.Drawing.Color.White
        Me.btnZapis.HotTrackAppearance = Appearance14
        Me.btnZapis.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnZapis.Location = New System.Drawing.Point(185, 5)
        Me.btnZapis.Name = "btnZapis"
        Me.btnZapis.Size = New System.Drawing.Size(124, 40)
        Me.btnZapis.TabIndex = 8
        Me.btnZapis.Text = "2. Zapsat na sklad"
        Me.btnZapis.UseAppStyling = False
        Me.btnZapis.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnZapis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = My.Resources.Resources.btn_go_right
        Me.PictureBox1.Location = New System.Drawing.Point(129, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(56, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'btnNacteni
        '
        Appearance15.BackColor = System.Drawing.Color.LightGray
        Appearance15.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance15.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20Bright
        Appearance15.BorderColor = System.Drawing.Color.DarkGray
        Appearance15.FontData.BoldAsString = "False"
        Appearance15.TextHAlignAsString = "Center"
        Appearance15.TextVAlignAsString = "Middle"
        Me.btnNacteni.Appearance = Appearance15
        Me.btnNacteni.AutoTranslate = True
        Me.btnNacteni.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnNacteni.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnNacteni.Checked = False
        Me.btnNacteni.Dock = System.Windows.Forms.DockStyle.Left
        Appearance16.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance16.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.Color.FromArgb(0, 100, 180)
        Appearance16.ForeColor = System.Drawing.Color.White
        Me.btnNacteni.HotTrackAppearance = Appearance16
        Me.btnNacteni.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnNacteni.Location = New System.Drawing.Point(5, 5)
        Me.btnNacteni.Name = "btnNacteni"
        Me.btnNacteni.Size = New System.Drawing.Size(124, 40)
        Me.btnNacteni.TabIndex = 9
        Me.btnNacteni.Text = "1. Načíst rozdíly"
        Me.btnNacteni.UseAppStyling = False
        Me.btnNacteni.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnNacteni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 50)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(923, 1)
        Me.Panel2.TabIndex = 307
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.IxlezaCaptionSublist1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 51)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(923, 475)
        Me.Panel3.TabIndex = 308
        '
        'IxlezaCaptionSublist1
        '
        Me.IxlezaCaptionSublist1.AutoSearch = False
        Me.IxlezaCaptionSublist1.DefaultSearchMode = Core.Enums.MetodaHledani.Obsahuje
        Me.IxlezaCaptionSublist1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionSublist1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaptionSublist1.Name = "IxlezaCaptionSublist1"
        Me.IxlezaCaptionSublist1.NavigatedGrid = Nothing
        Me.IxlezaCaptionSublist1.SearchText = ""
        Me.IxlezaCaptionSublist1.Size = New System.Drawing.Size(923, 30)
        Me.IxlezaCaptionSublist1.TabIndex = 307
        Me.IxlezaCaptionSublist1.ViewGridLayout = True
        Me.IxlezaCaptionSublist1.ViewSearch = True
        Me.IxlezaCaptionSublist1.ViewSearchOptions = True
        '
        'Synaptic_Inventura_PrijemVydej
        '
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Synaptic_Inventura_PrijemVydej"
        Me.Size = New System.Drawing.Size(923, 526)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel4_Fill_Panel.ResumeLayout(False)
        CType(Me.grdRozdily, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkAktualUzaverka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Public WithEvents grdRozdily As Core.IxleZaGrid
    Friend WithEvents btnNacteni As Ixleza.Controls.NButton
    Friend WithEvents btnZapis As Ixleza.Controls.NButton
    Friend WithEvents btnTiskZaverky As Ixleza.Controls.NButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel4_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents AxGridInfo2 As Core.AXGridInfo
    Friend WithEvents _Panel4_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel4_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel4_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel4_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkAktualUzaverka As Ixleza.Controls.ISwitch
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents IxlezaCaptionSublist1 As Core.IxlezaCaptionSublist
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
