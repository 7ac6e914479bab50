<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlPPPodminky
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim tools As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tools")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim btnAdd As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim btnAddGroup As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddGroup")
        Dim btnEdit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim btnDelete As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim btnExport As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim btnRefresh As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnToolAdd As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnToolEdit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnToolDelete As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnToolExport As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btnToolRefresh As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim mnPopUp As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim btnSubEdit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim btnSubAdd As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim btnSubDelete As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim btnSubExport As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim btnSubRefresh As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim btnAddSubFolder As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddGroup")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlPPPodminky))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Me.components = New System.ComponentModel.Container
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.components.Add(Me.UltraToolbarsManager1)
        Me.Grd = New Core.IxleZaGrid
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraToolbarsManager1.MenuSettings.Appearance = Appearance1
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        tools.DockedColumn = 0
        tools.DockedRow = 0
        btnAdd.InstanceProps.IsFirstInGroup = True
        btnDelete.InstanceProps.IsFirstInGroup = True
        btnExport.InstanceProps.IsFirstInGroup = True
        tools.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, btnAdd, btnAddGroup, btnEdit, btnDelete, btnExport, LabelTool1, btnRefresh})
        tools.Text = "tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {tools})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.[Standard]
        Appearance8.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.ToolbarSettings.ToolAppearance = Appearance8
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance9.Image = My.Resources.Resources._New
        btnToolAdd.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        btnToolAdd.SharedPropsInternal.Caption = "Nová karta"
        btnToolAdd.SharedPropsInternal.Tag = "<LS:367#>"
        Appearance10.Image = My.Resources.Resources.Edit
        btnToolEdit.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        btnToolEdit.SharedPropsInternal.Caption = "Upravit"
        btnToolEdit.SharedPropsInternal.Tag = "<LS:368#>"
        Appearance11.Image = My.Resources.Resources.close_16_a
        btnToolDelete.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        btnToolDelete.SharedPropsInternal.Caption = "Odstranit"
        btnToolDelete.SharedPropsInternal.Tag = "<LS:369#>"
        Appearance12.Image = My.Resources.Resources.Save_Move_Up
        btnToolExport.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        btnToolExport.SharedPropsInternal.Caption = "Export"
        btnToolExport.SharedPropsInternal.Tag = "<LS:370#>"
        Appearance7.Image = My.Resources.Resources.Refresh_16
        btnToolRefresh.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        btnToolRefresh.SharedPropsInternal.Caption = "Aktualizovat"
        btnToolRefresh.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        btnToolRefresh.SharedPropsInternal.Tag = "<LS:371#>"
        mnPopUp.SharedPropsInternal.Caption = "Možnosti"
        mnPopUp.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        btnSubEdit.InstanceProps.IsFirstInGroup = True
        btnSubAdd.InstanceProps.IsFirstInGroup = True
        btnSubExport.InstanceProps.IsFirstInGroup = True
        btnSubRefresh.InstanceProps.IsFirstInGroup = True
        mnPopUp.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnSubEdit, btnSubAdd, btnSubDelete, btnSubExport, btnSubRefresh})
        LabelTool2.SharedPropsInternal.Spring = True
        Appearance2.Image = My.Resources.Resources._New
        btnAddSubFolder.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        btnAddSubFolder.SharedPropsInternal.Caption = "Nová skupina"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnToolAdd, btnToolEdit, btnToolDelete, btnToolExport, btnToolRefresh, mnPopUp, LabelTool2, btnAddSubFolder})
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.ApprovingAutoCheck = False
        Me.Grd.ApprovingFieldDocument = ""
        Me.Grd.ApprovingFieldIndicator = ""
        Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mnPopUp")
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
        Me.Grd.Location = New System.Drawing.Point(0, 74)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Load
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
        Me.Grd.Size = New System.Drawing.Size(656, 248)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 208
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        '_ctlVazaneProdukty_Toolbars_Dock_Area_Top
        '
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Top.Name = "_ctlVazaneProdukty_Toolbars_Dock_Area_Top"
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(656, 74)
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlVazaneProdukty_Toolbars_Dock_Area_Bottom
        '
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 322)
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Bottom.Name = "_ctlVazaneProdukty_Toolbars_Dock_Area_Bottom"
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(656, 0)
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlVazaneProdukty_Toolbars_Dock_Area_Left
        '
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 74)
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Left.Name = "_ctlVazaneProdukty_Toolbars_Dock_Area_Left"
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 248)
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlVazaneProdukty_Toolbars_Dock_Area_Right
        '
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(656, 74)
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Right.Name = "_ctlVazaneProdukty_Toolbars_Dock_Area_Right"
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 248)
        Me._ctlVazaneProdukty_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ctlPPPodminky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me._ctlVazaneProdukty_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ctlVazaneProdukty_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ctlVazaneProdukty_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._ctlVazaneProdukty_Toolbars_Dock_Area_Top)
        Me.Name = "ctlPPPodminky"
        Me.Size = New System.Drawing.Size(656, 322)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents _ctlVazaneProdukty_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlVazaneProdukty_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlVazaneProdukty_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlVazaneProdukty_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

End Class
