<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ASTZalohy_Polozky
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
        Me.components = New System.ComponentModel.Container()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim Edit_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim mnPopUp As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim Edit_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Export_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim mnPopUp1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim Edit_Tool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Export_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Refresh As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktulizovat")
        Dim Refresh2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktulizovat")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mnPopUp")
        '
        'Grd
        '
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(691, 500)
        Me.Grd.TabIndex = 345
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Edit_Tool, mnPopUp})
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance1.Image = My.Resources.Resources.Edit
        Edit_Tool1.SharedProps.AppearancesSmall.Appearance = Appearance1
        Edit_Tool1.SharedProps.Caption = "Otevřít"
        Appearance2.Image = My.Resources.Resources.Export
        Export_Tool.SharedProps.AppearancesSmall.Appearance = Appearance2
        Export_Tool.SharedProps.Caption = "Export"
        mnPopUp1.SharedProps.Caption = "mnPopUp"
        mnPopUp1.SharedProps.Visible = False
        Refresh.InstanceProps.IsFirstInGroup = True
        mnPopUp1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Edit_Tool2, Export_Tool1, Refresh})
        Appearance3.Image = My.Resources.Resources.RefreshB_16
        Refresh2.SharedProps.AppearancesSmall.Appearance = Appearance3
        Refresh2.SharedProps.Caption = "Aktulizovat"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Edit_Tool1, Export_Tool, mnPopUp1, Refresh2})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_ASTZalohy_Polozky_Toolbars_Dock_Area_Left
        '
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Left.Name = "_ASTZalohy_Polozky_Toolbars_Dock_Area_Left"
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 500)
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ASTZalohy_Polozky_Toolbars_Dock_Area_Right
        '
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(691, 0)
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Right.Name = "_ASTZalohy_Polozky_Toolbars_Dock_Area_Right"
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 500)
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ASTZalohy_Polozky_Toolbars_Dock_Area_Top
        '
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Top.Name = "_ASTZalohy_Polozky_Toolbars_Dock_Area_Top"
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(691, 0)
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ASTZalohy_Polozky_Toolbars_Dock_Area_Bottom
        '
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 500)
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Bottom.Name = "_ASTZalohy_Polozky_Toolbars_Dock_Area_Bottom"
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(691, 26)
        Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ASTZalohy_Polozky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._ASTZalohy_Polozky_Toolbars_Dock_Area_Bottom)
        Me.Name = "ASTZalohy_Polozky"
        Me.Size = New System.Drawing.Size(691, 526)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _ASTZalohy_Polozky_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ASTZalohy_Polozky_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ASTZalohy_Polozky_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ASTZalohy_Polozky_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

End Class
