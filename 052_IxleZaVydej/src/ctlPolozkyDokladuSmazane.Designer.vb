<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlPolozkyDokladuSmazane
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlPolozkyDokladuSmazane))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonToolExport As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonToolRefresh As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Grd = New Core.IxleZaGrid
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._ctlPolozkyDokladuSmazaneAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.ctlPolozkyDokladuSmazane_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me._ctlDeletedItems_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ctlDeletedItems_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ctlDeletedItems_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctlPolozkyDokladuSmazane_Fill_Panel.ClientArea.SuspendLayout()
        Me.ctlPolozkyDokladuSmazane_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.ApprovingAutoCheck = False
        Me.Grd.ApprovingFieldDocument = ""
        Me.Grd.ApprovingFieldIndicator = ""
        Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd.CommandTimeout = 600000
        Me.Grd.DisplayLayout.Override.CellPadding = 1
        Me.Grd.DisplayLayout.Override.CellSpacing = 0
        Me.Grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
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
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Standard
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
        Me.Grd.RowIndicatorEnabled = True
        Me.Grd.RowIndicatorFieldData = "Ahoj"
        Me.Grd.SetDataReadOnly = True
        Me.Grd.Size = New System.Drawing.Size(974, 241)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 0
        Me.Grd.Text = "IxleZaGrid1"
        Me.Grd.ViewAddButton = False
        '
        'UltraDockManager1
        '
        Me.UltraDockManager1.CompressUnpinnedTabs = False
        Me.UltraDockManager1.HostControl = Me
        '
        '_ctlPolozkyDokladuSmazaneUnpinnedTabAreaLeft
        '
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 28)
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaLeft.Name = "_ctlPolozkyDokladuSmazaneUnpinnedTabAreaLeft"
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 241)
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaLeft.TabIndex = 1
        '
        '_ctlPolozkyDokladuSmazaneUnpinnedTabAreaRight
        '
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaRight.Location = New System.Drawing.Point(974, 28)
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaRight.Name = "_ctlPolozkyDokladuSmazaneUnpinnedTabAreaRight"
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 241)
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaRight.TabIndex = 2
        '
        '_ctlPolozkyDokladuSmazaneUnpinnedTabAreaTop
        '
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 28)
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaTop.Name = "_ctlPolozkyDokladuSmazaneUnpinnedTabAreaTop"
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaTop.Size = New System.Drawing.Size(974, 0)
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaTop.TabIndex = 3
        '
        '_ctlPolozkyDokladuSmazaneUnpinnedTabAreaBottom
        '
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 269)
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaBottom.Name = "_ctlPolozkyDokladuSmazaneUnpinnedTabAreaBottom"
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaBottom.Size = New System.Drawing.Size(974, 0)
        Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaBottom.TabIndex = 4
        '
        '_ctlPolozkyDokladuSmazaneAutoHideControl
        '
        Me._ctlPolozkyDokladuSmazaneAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._ctlPolozkyDokladuSmazaneAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._ctlPolozkyDokladuSmazaneAutoHideControl.Name = "_ctlPolozkyDokladuSmazaneAutoHideControl"
        Me._ctlPolozkyDokladuSmazaneAutoHideControl.Owner = Me.UltraDockManager1
        Me._ctlPolozkyDokladuSmazaneAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._ctlPolozkyDokladuSmazaneAutoHideControl.TabIndex = 5
        '
        'ctlPolozkyDokladuSmazane_Fill_Panel
        '
        '
        'ctlPolozkyDokladuSmazane_Fill_Panel.ClientArea
        '
        Me.ctlPolozkyDokladuSmazane_Fill_Panel.ClientArea.Controls.Add(Me.Grd)
        Me.ctlPolozkyDokladuSmazane_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ctlPolozkyDokladuSmazane_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctlPolozkyDokladuSmazane_Fill_Panel.Location = New System.Drawing.Point(0, 28)
        Me.ctlPolozkyDokladuSmazane_Fill_Panel.Name = "ctlPolozkyDokladuSmazane_Fill_Panel"
        Me.ctlPolozkyDokladuSmazane_Fill_Panel.Size = New System.Drawing.Size(974, 241)
        Me.ctlPolozkyDokladuSmazane_Fill_Panel.TabIndex = 6
        '
        '_ctlDeletedItems_Toolbars_Dock_Area_Top
        '
        Me._ctlDeletedItems_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlDeletedItems_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._ctlDeletedItems_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ctlDeletedItems_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlDeletedItems_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ctlDeletedItems_Toolbars_Dock_Area_Top.Name = "_ctlDeletedItems_Toolbars_Dock_Area_Top"
        Me._ctlDeletedItems_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(974, 28)
        Me._ctlDeletedItems_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlDeletedItems_Toolbars_Dock_Area_Bottom
        '
        Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 269)
        Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom.Name = "_ctlDeletedItems_Toolbars_Dock_Area_Bottom"
        Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(974, 0)
        Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlDeletedItems_Toolbars_Dock_Area_Left
        '
        Me._ctlDeletedItems_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlDeletedItems_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._ctlDeletedItems_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ctlDeletedItems_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlDeletedItems_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._ctlDeletedItems_Toolbars_Dock_Area_Left.Name = "_ctlDeletedItems_Toolbars_Dock_Area_Left"
        Me._ctlDeletedItems_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 241)
        Me._ctlDeletedItems_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlDeletedItems_Toolbars_Dock_Area_Right
        '
        Me._ctlDeletedItems_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlDeletedItems_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._ctlDeletedItems_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ctlDeletedItems_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlDeletedItems_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(974, 28)
        Me._ctlDeletedItems_Toolbars_Dock_Area_Right.Name = "_ctlDeletedItems_Toolbars_Dock_Area_Right"
        Me._ctlDeletedItems_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 241)
        Me._ctlDeletedItems_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool8.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, PopupMenuTool1, ButtonTool8})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance1.Image = Global.IxleZa.Vydej.My.Resources.Resources.Save_Move_Up
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool2.SharedPropsInternal.Caption = "Export"
        ButtonTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool2.SharedPropsInternal.Tag = "<LS:652#>"
        PopupMenuTool2.SharedPropsInternal.Caption = "PopupMenuTool1"
        PopupMenuTool2.SharedPropsInternal.Visible = False
        ButtonToolExport.InstanceProps.IsFirstInGroup = True
        ButtonToolRefresh.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonToolExport, ButtonToolRefresh})
        Appearance2.Image = Global.IxleZa.Vydej.My.Resources.Resources.Refresh_16
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool4.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool4.SharedPropsInternal.Tag = "<LS:653#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, PopupMenuTool2, ButtonTool4})
        '
        'ctlPolozkyDokladuSmazane
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ctlPolozkyDokladuSmazane_Fill_Panel)
        Me.Controls.Add(Me._ctlPolozkyDokladuSmazaneAutoHideControl)
        Me.Controls.Add(Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaTop)
        Me.Controls.Add(Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaRight)
        Me.Controls.Add(Me._ctlPolozkyDokladuSmazaneUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._ctlDeletedItems_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ctlDeletedItems_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._ctlDeletedItems_Toolbars_Dock_Area_Top)
        Me.Name = "ctlPolozkyDokladuSmazane"
        Me.Size = New System.Drawing.Size(974, 269)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctlPolozkyDokladuSmazane_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.ctlPolozkyDokladuSmazane_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _ctlPolozkyDokladuSmazaneUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _ctlPolozkyDokladuSmazaneUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _ctlPolozkyDokladuSmazaneUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _ctlPolozkyDokladuSmazaneUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _ctlPolozkyDokladuSmazaneAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents ctlPolozkyDokladuSmazane_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _ctlDeletedItems_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _ctlDeletedItems_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlDeletedItems_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlDeletedItems_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
