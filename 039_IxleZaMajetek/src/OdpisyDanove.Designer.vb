<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OdpisyDanove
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim AddToolbarTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim EditToolbarTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim DeleteToolbarTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim AddToolbarTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim AddToolbarTool1_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditToolbarTool1_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim EditToolbarTool2_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DeleteToolbarTool1_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim DeleteToolbarTool2_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim RefreshToolbarTool3_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim RefreshToolbarTool2_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim AddToolbarTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim EditToolbarTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim DeleteToolbarTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim RefreshToolbarTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Me.grd = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me._OdpisyDanove_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._OdpisyDanove_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._OdpisyDanove_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._OdpisyDanove_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.grd, "PopupMenuTool1")
        '
        'grd
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.FontData.Name = "Tahoma"
        Me.grd.DisplayLayout.Appearance = Appearance1
        Me.grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grd.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.grd.DisplayLayout.Override.AllowRowLayoutColMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.None
        Me.grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.grd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grd.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grd.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grd.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPTaskbarButton
        Me.grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        Me.grd.DisplayLayout.Override.CellPadding = 0
        Me.grd.DisplayLayout.Override.CellSpacing = 0
        Me.grd.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.VisibleRows
        Appearance10.BackColor = System.Drawing.Color.Gainsboro
        Appearance10.BorderColor = System.Drawing.Color.Gainsboro
        Appearance10.BorderColor2 = System.Drawing.Color.Transparent
        Appearance10.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.ItalicAsString = "False"
        Appearance10.FontData.Name = "Tahoma"
        Appearance10.ForeColor = System.Drawing.Color.Black
        Me.grd.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.grd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.Color.Azure
        Appearance11.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance11.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance11.BorderColor2 = System.Drawing.Color.Transparent
        Appearance11.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BorderColor = System.Drawing.Color.White
        Appearance12.BorderColor2 = System.Drawing.Color.Transparent
        Appearance12.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.grd.DisplayLayout.Override.RowAppearance = Appearance12
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.grd.DisplayLayout.Override.RowSelectorAppearance = Appearance2
        Me.grd.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.Standard
        Me.grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.grd.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance6.BackColor = System.Drawing.Color.LightCyan
        Appearance6.BackColor2 = System.Drawing.Color.LightBlue
        Appearance6.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance6.BorderColor2 = System.Drawing.Color.White
        Appearance6.BorderColor3DBase = System.Drawing.Color.White
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.grd.DisplayLayout.Override.SelectedRowAppearance = Appearance6
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(566, 401)
        Me.grd.TabIndex = 0
        Me.grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        '
        '_OdpisyDanove_Toolbars_Dock_Area_Left
        '
        Me._OdpisyDanove_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._OdpisyDanove_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._OdpisyDanove_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._OdpisyDanove_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OdpisyDanove_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._OdpisyDanove_Toolbars_Dock_Area_Left.Name = "_OdpisyDanove_Toolbars_Dock_Area_Left"
        Me._OdpisyDanove_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 401)
        Me._OdpisyDanove_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {AddToolbarTool1, EditToolbarTool1, DeleteToolbarTool1})
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnMenus
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        AddToolbarTool1_1.Image = My.Resources.Resources._New
        AddToolbarTool2.SharedProps.AppearancesSmall.Appearance = AddToolbarTool1_1
        AddToolbarTool2.SharedProps.Caption = "Nový"
        AddToolbarTool2.SharedProps.Tag = "<LS:7#>"
        EditToolbarTool2_1.Image = My.Resources.Resources.Edit
        EditToolbarTool1_1.SharedProps.AppearancesSmall.Appearance = EditToolbarTool2_1
        EditToolbarTool1_1.SharedProps.Caption = "Upravit"
        EditToolbarTool1_1.SharedProps.Tag = "<LS:8#>"
        DeleteToolbarTool2_1.Image = My.Resources.Resources.Delete
        DeleteToolbarTool1_1.SharedProps.AppearancesSmall.Appearance = DeleteToolbarTool2_1
        DeleteToolbarTool1_1.SharedProps.Caption = "Odstanit"
        DeleteToolbarTool1_1.SharedProps.Tag = "<LS:9#>"
        RefreshToolbarTool2_1.Image = My.Resources.Resources.RefreshB_16
        RefreshToolbarTool3_1.SharedProps.AppearancesSmall.Appearance = RefreshToolbarTool2_1
        RefreshToolbarTool3_1.SharedProps.Caption = "Aktualizovat"
        RefreshToolbarTool3_1.SharedProps.Tag = "<LS:10#>"
        PopupMenuTool1.SharedProps.Caption = "PopupMenuTool1"
        EditToolbarTool3.InstanceProps.IsFirstInGroup = True
        RefreshToolbarTool1.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {AddToolbarTool3, EditToolbarTool3, DeleteToolbarTool2, RefreshToolbarTool1})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {AddToolbarTool2, EditToolbarTool1_1, DeleteToolbarTool1_1, RefreshToolbarTool3_1, PopupMenuTool1})
        '
        '_OdpisyDanove_Toolbars_Dock_Area_Right
        '
        Me._OdpisyDanove_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._OdpisyDanove_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._OdpisyDanove_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._OdpisyDanove_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OdpisyDanove_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(566, 0)
        Me._OdpisyDanove_Toolbars_Dock_Area_Right.Name = "_OdpisyDanove_Toolbars_Dock_Area_Right"
        Me._OdpisyDanove_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 401)
        Me._OdpisyDanove_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_OdpisyDanove_Toolbars_Dock_Area_Top
        '
        Me._OdpisyDanove_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._OdpisyDanove_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._OdpisyDanove_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._OdpisyDanove_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OdpisyDanove_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._OdpisyDanove_Toolbars_Dock_Area_Top.Name = "_OdpisyDanove_Toolbars_Dock_Area_Top"
        Me._OdpisyDanove_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(566, 0)
        Me._OdpisyDanove_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_OdpisyDanove_Toolbars_Dock_Area_Bottom
        '
        Me._OdpisyDanove_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._OdpisyDanove_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._OdpisyDanove_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._OdpisyDanove_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OdpisyDanove_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 401)
        Me._OdpisyDanove_Toolbars_Dock_Area_Bottom.Name = "_OdpisyDanove_Toolbars_Dock_Area_Bottom"
        Me._OdpisyDanove_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(566, 27)
        Me._OdpisyDanove_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'OdpisyDanove
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me._OdpisyDanove_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._OdpisyDanove_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._OdpisyDanove_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._OdpisyDanove_Toolbars_Dock_Area_Bottom)
        Me.Name = "OdpisyDanove"
        Me.Size = New System.Drawing.Size(566, 428)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _OdpisyDanove_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _OdpisyDanove_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _OdpisyDanove_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _OdpisyDanove_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

End Class
