<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Vlastnosti_Technicke
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents LblTitle As Ixleza.Controls.ILabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents tb_Info As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents TBMain As Ixleza.Controls.IToolbar
    Friend WithEvents _AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnMainMenu")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnMainMenu")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Vlastnosti_Technicke))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Tools_Toolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblTitle = New Ixleza.Controls.ILabel()
        Me.tb_Info = New System.Windows.Forms.ToolBarButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Grd = New Core.IxleZaGrid()
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.TBMain = New Ixleza.Controls.IToolbar()
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.RosyBrown
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.LblTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(712, 48)
        Me.Panel1.TabIndex = 36
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(6, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 32)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'LblTitle
        '
        Appearance1.TextHAlignAsString = "Center"
        Me.LblTitle.Appearance = Appearance1
        Me.LblTitle.AutoTranslate = True
        Me.LblTitle.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.White
        Me.LblTitle.Location = New System.Drawing.Point(0, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTitle.Size = New System.Drawing.Size(712, 32)
        Me.LblTitle.TabIndex = 127
        Me.LblTitle.Text = "Seznam skladových čísel"
        '
        'tb_Info
        '
        Me.tb_Info.Enabled = False
        Me.tb_Info.ImageIndex = 11
        Me.tb_Info.Name = "tb_Info"
        Me.tb_Info.Text = "Info (F12)"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gray
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 73)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(712, 1)
        Me.Panel2.TabIndex = 215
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
        Me.TBMain.SetContextMenuUltra(Me.Grd, "mnMainMenu")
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
        Me.Grd.Location = New System.Drawing.Point(0, 50)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.HourGlass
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
        Me.Grd.Size = New System.Drawing.Size(579, 254)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 197
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        '_AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left
        '
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 50)
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left.Name = "_AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left"
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 254)
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBMain
        '
        'TBMain
        '
        Me.TBMain.AutoTranslate = True
        Me.TBMain.DesignerFlags = 1
        Me.TBMain.DockWithinContainer = Me
        Me.TBMain.ShowFullMenusDelay = 500
        Me.TBMain.ShowQuickCustomizeButton = False
        Tools_Toolbar1.DockedColumn = 0
        Tools_Toolbar1.DockedRow = 0
        ButtonTool31.InstanceProps.IsFirstInGroup = True
        ButtonTool32.InstanceProps.IsFirstInGroup = True
        ButtonTool11.InstanceProps.IsFirstInGroup = True
        Tools_Toolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool31, ButtonTool30, ButtonTool32, ButtonTool11})
        Tools_Toolbar1.Text = "Tools"
        Me.TBMain.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Tools_Toolbar1})
        Me.TBMain.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.TBMain.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Caption
        Me.TBMain.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance2.Image = Global.IxleZa.Produkty.My.Resources.Resources._New
        ButtonTool14.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool14.SharedPropsInternal.Caption = "Nová"
        ButtonTool14.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        ButtonTool14.SharedPropsInternal.Tag = "<LS:440#>"
        Appearance3.Image = Global.IxleZa.Produkty.My.Resources.Resources.Edit
        ButtonTool15.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool15.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool15.SharedPropsInternal.Tag = "<LS:441#>"
        Appearance4.Image = Global.IxleZa.Produkty.My.Resources.Resources.close_16_a
        ButtonTool16.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool16.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool16.SharedPropsInternal.Tag = "<LS:442#>"
        Appearance5.Image = Global.IxleZa.Produkty.My.Resources.Resources.Save_Move_Up
        ButtonTool17.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool17.SharedPropsInternal.Caption = "Export"
        ButtonTool17.SharedPropsInternal.Tag = "<LS:443#>"
        PopupMenuTool2.SharedPropsInternal.Caption = "Možnosti"
        PopupMenuTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool8.InstanceProps.IsFirstInGroup = True
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        ButtonTool13.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool18, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool13})
        Appearance9.Image = Global.IxleZa.Produkty.My.Resources.Resources.Refresh_16
        ButtonTool12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool12.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool12.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        ButtonTool12.SharedPropsInternal.Tag = "<LS:444#>"
        Me.TBMain.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, PopupMenuTool2, ButtonTool12})
        '
        '_AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right
        '
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(579, 50)
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right.Name = "_AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right"
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 254)
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBMain
        '
        '_AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top
        '
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top.Name = "_AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top"
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(579, 50)
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBMain
        '
        '_AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom
        '
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 304)
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom.Name = "_AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom"
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(579, 0)
        Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBMain
        '
        'Vlastnosti_Technicke
        '
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._AX_Cross_Vlastnosti_Toolbars_Dock_Area_Top)
        Me.Name = "Vlastnosti_Technicke"
        Me.Size = New System.Drawing.Size(579, 304)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
