<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Umisteni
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

    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents chkDeleted As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager2 As Ixleza.Controls.IToolbar
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents lblUmisteni As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents Grd As Core.IxleZaGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Umisteni))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("White", -1957589608)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Black", -1957589607)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Gray", -1957589606)
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("GrayLight", -1957589605)
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("BlueDark", -1957589604)
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Blue", -1957589603)
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("BlueLight", -1957589602)
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedDark", -1957589601)
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Red", -1957589600)
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedCrimson", -1957589599)
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedLight", -1957589598)
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Green", -1957589597)
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("GreenLight", -1957589596)
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("YelowDark", -1957589595)
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Yelow", -1957589594)
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("YelowLight", -1957589593)
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DIC", -1957589592)
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DR", -1957589591)
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("ctlDeleted")
        Dim ButtonTool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("ctlDeleted")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit_Zjednodusena")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit_Zjednodusena")
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Grd = New Core.IxleZaGrid
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblUmisteni = New Ixleza.Controls.ILabel
        Me._Panel2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager2 = New Ixleza.Controls.IToolbar
        Me._Panel2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.chkDeleted = New Ixleza.Controls.IStandardCheckBox
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDeleted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(476, 174)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Grd)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(476, 174)
        Me.Panel1.TabIndex = 209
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
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mn_PopUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultPageSize = 30000
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BorderColor = System.Drawing.Color.White
        Appearance2.BackColor = System.Drawing.Color.Black
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance2.BorderColor = System.Drawing.Color.Black
        Appearance3.BackColor = System.Drawing.Color.DarkGray
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance3.BorderColor = System.Drawing.Color.DarkGray
        Appearance4.BackColor = System.Drawing.Color.Silver
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Appearance5.BackColor = System.Drawing.Color.DarkBlue
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance5.BorderColor = System.Drawing.Color.DarkBlue
        Appearance6.BackColor = System.Drawing.Color.RoyalBlue
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance6.BorderColor = System.Drawing.Color.RoyalBlue
        Appearance7.BackColor = System.Drawing.Color.Cyan
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance7.BorderColor = System.Drawing.Color.Cyan
        Appearance8.BackColor = System.Drawing.Color.DarkRed
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance8.BorderColor = System.Drawing.Color.DarkRed
        Appearance9.BackColor = System.Drawing.Color.Red
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance9.BorderColor = System.Drawing.Color.Red
        Appearance10.BackColor = System.Drawing.Color.Crimson
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance10.BorderColor = System.Drawing.Color.Crimson
        Appearance11.BackColor = System.Drawing.Color.IndianRed
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance11.BorderColor = System.Drawing.Color.IndianRed
        Appearance12.BackColor = System.Drawing.Color.LimeGreen
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance12.BorderColor = System.Drawing.Color.LimeGreen
        Appearance13.BackColor = System.Drawing.Color.SpringGreen
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance13.BorderColor = System.Drawing.Color.SpringGreen
        Appearance14.BackColor = System.Drawing.Color.Goldenrod
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance14.BorderColor = System.Drawing.Color.Goldenrod
        Appearance15.BackColor = System.Drawing.Color.Gold
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance15.BorderColor = System.Drawing.Color.Gold
        Appearance16.BackColor = System.Drawing.Color.Khaki
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance16.BorderColor = System.Drawing.Color.Khaki
        Appearance17.Image = resources.GetObject("Appearance21.Image")
        Appearance18.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.Grd.DisplayLayout.Appearances.Add(Appearance1)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance2)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance3)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance4)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance5)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance6)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance7)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance8)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance9)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance10)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance11)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance12)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance13)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance14)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance15)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance16)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance17)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance18)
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
        Me.Grd.Location = New System.Drawing.Point(0, 25)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné přiřazené pozice"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.SimpleBar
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
        Me.Grd.Size = New System.Drawing.Size(476, 149)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 208
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 149)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel1
        Me.UltraToolbarsManager1.LockToolbars = True
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.InstanceProps.IsFirstInGroup = True
        ControlContainerTool1.ControlName = "chkDeleted"
        ControlContainerTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4, PopupMenuTool3, ControlContainerTool1})
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance31.Image = My.Resources.Resources.Export
        ButtonTool56.SharedPropsInternal.AppearancesSmall.Appearance = Appearance31
        ButtonTool56.SharedPropsInternal.Caption = "Export"
        ButtonTool56.SharedPropsInternal.Tag = "<LS:465#>"
        Appearance53.Image = My.Resources.Resources._New
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance53
        ButtonTool5.SharedPropsInternal.Caption = "Přidat"
        ButtonTool5.SharedPropsInternal.Tag = "<LS:466#>"
        Appearance52.Image = My.Resources.Resources.Delete
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance52
        ButtonTool6.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool6.SharedPropsInternal.Tag = "<LS:467#>"
        PopupMenuTool2.SharedPropsInternal.Caption = "mn_PopUp"
        PopupMenuTool2.SharedPropsInternal.Visible = False
        ButtonTool49.InstanceProps.IsFirstInGroup = True
        ButtonTool53.InstanceProps.IsFirstInGroup = True
        ButtonTool54.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool49, ButtonTool50, ButtonTool53, ButtonTool54})
        Appearance51.Image = My.Resources.Resources.refresh_16
        ButtonTool55.SharedPropsInternal.AppearancesSmall.Appearance = Appearance51
        ButtonTool55.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool55.SharedPropsInternal.Tag = "<LS:468#>"
        ControlContainerTool2.ControlName = "chkDeleted"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool56, ButtonTool5, ButtonTool6, PopupMenuTool2, ButtonTool55, ControlContainerTool2})
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(476, 25)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 149)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 174)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(476, 0)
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
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(476, 25)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(476, 174)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblUmisteni)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Left)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Right)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Bottom)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Top)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(476, 174)
        Me.Panel2.TabIndex = 1
        '
        'lblUmisteni
        '
        Appearance24.BackColor = System.Drawing.Color.White
        Me.lblUmisteni.Appearance = Appearance24
        Me.lblUmisteni.AutoTranslate = True
        Me.lblUmisteni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUmisteni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUmisteni.Location = New System.Drawing.Point(0, 28)
        Me.lblUmisteni.Name = "lblUmisteni"
        Me.lblUmisteni.Size = New System.Drawing.Size(476, 146)
        Me.lblUmisteni.TabIndex = 5
        Me.lblUmisteni.Text = "UltraLabel1"
        '
        '_Panel2_Toolbars_Dock_Area_Left
        '
        Me._Panel2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._Panel2_Toolbars_Dock_Area_Left.Name = "_Panel2_Toolbars_Dock_Area_Left"
        Me._Panel2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 146)
        Me._Panel2_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'UltraToolbarsManager2
        '
        Me.UltraToolbarsManager2.AutoTranslate = True
        Me.UltraToolbarsManager2.DesignerFlags = 1
        Me.UltraToolbarsManager2.DockWithinContainer = Me.Panel2
        Me.UltraToolbarsManager2.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager2.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager2.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool30})
        UltraToolbar2.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar2.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        UltraToolbar2.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar2.Text = "UltraToolbar1"
        Me.UltraToolbarsManager2.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Appearance75.Image = My.Resources.Resources.Edit
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance75
        ButtonTool2.SharedPropsInternal.Caption = "Upravit"
        ButtonTool2.SharedPropsInternal.Tag = "<LS:469#>"
        Me.UltraToolbarsManager2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2})
        '
        '_Panel2_Toolbars_Dock_Area_Right
        '
        Me._Panel2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(476, 28)
        Me._Panel2_Toolbars_Dock_Area_Right.Name = "_Panel2_Toolbars_Dock_Area_Right"
        Me._Panel2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 146)
        Me._Panel2_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_Panel2_Toolbars_Dock_Area_Bottom
        '
        Me._Panel2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 174)
        Me._Panel2_Toolbars_Dock_Area_Bottom.Name = "_Panel2_Toolbars_Dock_Area_Bottom"
        Me._Panel2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(476, 0)
        Me._Panel2_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_Panel2_Toolbars_Dock_Area_Top
        '
        Me._Panel2_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel2_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel2_Toolbars_Dock_Area_Top.Name = "_Panel2_Toolbars_Dock_Area_Top"
        Me._Panel2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(476, 28)
        Me._Panel2_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'chkDeleted
        '
        Me.chkDeleted.AutoTranslate = True
        Me.chkDeleted.BackColor = System.Drawing.Color.Transparent
        Me.chkDeleted.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDeleted.Location = New System.Drawing.Point(-10000, -10000)
        Me.chkDeleted.Name = "chkDeleted"
        Me.chkDeleted.Size = New System.Drawing.Size(132, 18)
        Me.chkDeleted.TabIndex = 213
        Me.chkDeleted.Text = "Zobrazit odstraněné"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 18)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(476, 174)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl1.TabIndex = 218
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Umisteni"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Umisteni_Zjednodusene"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(476, 174)
        '
        'UltraLabel1
        '
        Appearance19.BackColor = System.Drawing.Color.White
        Appearance19.BackColor2 = System.Drawing.Color.White
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.Image = My.Resources.Resources.location_16
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance19
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(476, 18)
        Me.UltraLabel1.TabIndex = 219
        Me.UltraLabel1.Text = "Poziční systém"
        '
        'Umisteni
        '
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.chkDeleted)
        Me.Name = "Umisteni"
        Me.Size = New System.Drawing.Size(476, 192)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDeleted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
