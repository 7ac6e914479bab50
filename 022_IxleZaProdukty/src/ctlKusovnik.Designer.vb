<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlKusovnik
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
    Friend WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Vyrobek_Kusovnik_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Vyrobek_Kusovnik_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Vyrobek_Kusovnik_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Vyrobek_Kusovnik_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        PopupMenuTool3 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        ButtonTool1 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        ButtonTool2 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        ButtonTool3 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        LabelTool1 = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        ButtonTool4 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        ButtonTool5 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Appearance1 = New Infragistics.Win.Appearance()
        ButtonTool6 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Appearance2 = New Infragistics.Win.Appearance()
        ButtonTool7 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Appearance3 = New Infragistics.Win.Appearance()
        ButtonTool8 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Appearance4 = New Infragistics.Win.Appearance()
        ButtonTool9 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Appearance5 = New Infragistics.Win.Appearance()
        PopupMenuTool4 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        ButtonTool10 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        ButtonTool11 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        ButtonTool12 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        ButtonTool13 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        ButtonTool14 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        LabelTool2 = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Me.Grd = New Core.IxleZaGrid()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mn_PopUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.Grd.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 25)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(584, 393)
        Me.Grd.TabIndex = 0
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool3, ButtonTool1, ButtonTool2, ButtonTool3, LabelTool1, ButtonTool4})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance1.Image = Global.IxleZa.Produkty.My.Resources.Resources._New
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool5.SharedPropsInternal.Caption = "Nová"
        ButtonTool5.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        ButtonTool5.SharedPropsInternal.Tag = "<LS:575#>"
        Appearance2.Image = Global.IxleZa.Produkty.My.Resources.Resources.Edit
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool6.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool6.SharedPropsInternal.Tag = "<LS:576#>"
        Appearance3.Image = Global.IxleZa.Produkty.My.Resources.Resources.close_16_a
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool7.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool7.SharedPropsInternal.Tag = "<LS:577#>"
        Appearance4.Image = Global.IxleZa.Produkty.My.Resources.Resources.Refresh_16
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool8.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool8.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        ButtonTool8.SharedPropsInternal.Tag = "<LS:578#>"
        Appearance5.Image = Global.IxleZa.Produkty.My.Resources.Resources.Save_Move_Up
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool9.SharedPropsInternal.Caption = "Export"
        ButtonTool9.SharedPropsInternal.Tag = "<LS:579#>"
        PopupMenuTool4.SharedPropsInternal.Caption = "Možnosti"
        PopupMenuTool4.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool11.InstanceProps.IsFirstInGroup = True
        ButtonTool13.InstanceProps.IsFirstInGroup = True
        ButtonTool14.InstanceProps.IsFirstInGroup = True
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14})
        LabelTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        LabelTool2.SharedPropsInternal.Spring = True
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, PopupMenuTool4, LabelTool2})
        '
        '_Vyrobek_Kusovnik_Toolbars_Dock_Area_Left
        '
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Left.Name = "_Vyrobek_Kusovnik_Toolbars_Dock_Area_Left"
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 393)
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Vyrobek_Kusovnik_Toolbars_Dock_Area_Right
        '
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(584, 25)
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Right.Name = "_Vyrobek_Kusovnik_Toolbars_Dock_Area_Right"
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 393)
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Vyrobek_Kusovnik_Toolbars_Dock_Area_Top
        '
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Top.Name = "_Vyrobek_Kusovnik_Toolbars_Dock_Area_Top"
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(584, 25)
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Vyrobek_Kusovnik_Toolbars_Dock_Area_Bottom
        '
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 418)
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Bottom.Name = "_Vyrobek_Kusovnik_Toolbars_Dock_Area_Bottom"
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(584, 0)
        Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ctlKusovnik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Vyrobek_Kusovnik_Toolbars_Dock_Area_Top)
        Me.Name = "Vyrobek_Kusovnik"
        Me.Size = New System.Drawing.Size(584, 418)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
