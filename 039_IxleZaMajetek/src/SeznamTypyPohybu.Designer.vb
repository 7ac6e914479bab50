<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SeznamTypyPohybu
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
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ultraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim addTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim editTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim deleteTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim okTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OK")
        Dim AddButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance1044 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance2047 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DeleteButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance3047 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim RefreshButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance4042 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim OKButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OK")
        Dim Appearance1045 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim AddButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim EditButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim DeleteButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim RefreshButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Me.grd = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.grd, "PopupMenuTool1")
        '
        'grd
        '
        Appearance43.BackColor = System.Drawing.Color.White
        Appearance43.FontData.Name = "Tahoma"
        Me.grd.DisplayLayout.Appearance = Appearance43
        Me.grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grd.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.grd.DisplayLayout.Override.AllowRowLayoutColMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.None
        Me.grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.grd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grd.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        Me.grd.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grd.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        Me.grd.DisplayLayout.Override.CellPadding = 0
        Me.grd.DisplayLayout.Override.CellSpacing = 0
        Me.grd.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.VisibleRows
        Appearance44.BackColor = System.Drawing.Color.Gainsboro
        Appearance44.BorderColor = System.Drawing.Color.Gainsboro
        Appearance44.BorderColor2 = System.Drawing.Color.Transparent
        Appearance44.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.FontData.ItalicAsString = "False"
        Appearance44.FontData.Name = "Tahoma"
        Appearance44.ForeColor = System.Drawing.Color.Black
        Me.grd.DisplayLayout.Override.HeaderAppearance = Appearance44
        Me.grd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        Appearance45.BackColor = System.Drawing.Color.Azure
        Appearance45.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance45.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance45.BorderColor2 = System.Drawing.Color.Transparent
        Appearance45.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance45
        Appearance46.BackColor = System.Drawing.Color.White
        Appearance46.BorderColor = System.Drawing.Color.White
        Appearance46.BorderColor2 = System.Drawing.Color.Transparent
        Appearance46.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.grd.DisplayLayout.Override.RowAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.Color.White
        Appearance47.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.grd.DisplayLayout.Override.RowSelectorAppearance = Appearance47
        Me.grd.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.Standard
        Me.grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.grd.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance3.BackColor = System.Drawing.Color.LightCyan
        Appearance3.BackColor2 = System.Drawing.Color.LightBlue
        Appearance3.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance3.BorderColor2 = System.Drawing.Color.White
        Appearance3.BorderColor3DBase = System.Drawing.Color.White
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.grd.DisplayLayout.Override.SelectedRowAppearance = Appearance3
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(539, 270)
        Me.grd.TabIndex = 0
        Me.grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        '
        '_SeznamTypyPohybuy_Toolbars_Dock_Area_Left
        '
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Left.Name = "_SeznamTypyPohybuy_Toolbars_Dock_Area_Left"
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 270)
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        ultraToolbar1.DockedColumn = 0
        ultraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        ultraToolbar1.DockedRow = 0
        ultraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {addTool3, editTool3, deleteTool3, LabelTool1, okTool3})
        ultraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ultraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {ultraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        Appearance1044.Image = My.Resources._New
        AddButtonTool1.SharedProps.AppearancesSmall.Appearance = Appearance1044
        AddButtonTool1.SharedProps.Caption = "Nový"
        AddButtonTool1.SharedProps.Tag = "<LS:62#>"
        Appearance2047.Image = My.Resources.Edit
        EditButtonTool1.SharedProps.AppearancesSmall.Appearance = Appearance2047
        EditButtonTool1.SharedProps.Caption = "Upravit"
        EditButtonTool1.SharedProps.Tag = "<LS:63#>"
        Appearance3047.Image = My.Resources.Delete
        DeleteButtonTool1.SharedProps.AppearancesSmall.Appearance = Appearance3047
        DeleteButtonTool1.SharedProps.Caption = "Odstanit"
        DeleteButtonTool1.SharedProps.Tag = "<LS:64#>"
        Appearance4042.Image = My.Resources.RefreshB_16
        RefreshButtonTool1.SharedProps.AppearancesSmall.Appearance = Appearance4042
        RefreshButtonTool1.SharedProps.Caption = "Aktualizovat"
        RefreshButtonTool1.SharedProps.Tag = "<LS:65#>"
        Appearance1045.Image = My.Resources.OKBlue_16
        OKButtonTool1.SharedProps.AppearancesSmall.Appearance = Appearance1045
        OKButtonTool1.SharedProps.Caption = "OK"
        OKButtonTool1.SharedProps.Tag = "<LS:66#>"
        LabelTool2.SharedProps.Spring = True
        PopupMenuTool1.SharedProps.Caption = "PopupMenuTool1"
        EditButtonTool11.InstanceProps.IsFirstInGroup = True
        RefreshButtonTool11.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {AddButtonTool11, EditButtonTool11, DeleteButtonTool11, RefreshButtonTool11})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {AddButtonTool1, EditButtonTool1, DeleteButtonTool1, RefreshButtonTool1, OKButtonTool1, LabelTool2, PopupMenuTool1})
        '
        '_SeznamTypyPohybuy_Toolbars_Dock_Area_Right
        '
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(539, 0)
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Right.Name = "_SeznamTypyPohybuy_Toolbars_Dock_Area_Right"
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 270)
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_SeznamTypyPohybuy_Toolbars_Dock_Area_Top
        '
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Top.Name = "_SeznamTypyPohybuy_Toolbars_Dock_Area_Top"
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(539, 0)
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_SeznamTypyPohybuy_Toolbars_Dock_Area_Bottom
        '
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 270)
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Bottom.Name = "_SeznamTypyPohybuy_Toolbars_Dock_Area_Bottom"
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(539, 27)
        Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'SeznamTypyPohybu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._SeznamTypyPohybuy_Toolbars_Dock_Area_Bottom)
        Me.Name = "SeznamTypyPohybu"
        Me.Size = New System.Drawing.Size(539, 297)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _SeznamTypyPohybuy_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _SeznamTypyPohybuy_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _SeznamTypyPohybuy_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _SeznamTypyPohybuy_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
