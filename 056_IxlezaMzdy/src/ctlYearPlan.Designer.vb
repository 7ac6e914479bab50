<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlYearPlan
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
        Dim _Doklady_Poznamky_Tools As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Doklady_Poznamky_Tools")
        Dim _New_ButtonTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim _Edit_ButtonTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim _Delete_ButtonTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim LabelTool3 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim _Aktualizovat_ButtonTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim _New_ButtonTool1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim Appearance1 As New Infragistics.Win.Appearance
        Dim _Edit_ButtonTool1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance2 As New Infragistics.Win.Appearance
        Dim _Delete_ButtonTool1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance3 As New Infragistics.Win.Appearance
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim _New_ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim _Edit_ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim _Delete_ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim _Aktualizovat_ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim _Aktualizovat_ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance4 As New Infragistics.Win.Appearance
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.grd = New Core.IxleZaGrid
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.LockToolbars = True
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.ShowToolTips = False
        _Doklady_Poznamky_Tools.DockedColumn = 0
        _Doklady_Poznamky_Tools.DockedRow = 0
        _Edit_ButtonTool.InstanceProps.IsFirstInGroup = True
        _Doklady_Poznamky_Tools.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {_New_ButtonTool, _Edit_ButtonTool, _Delete_ButtonTool, PopupMenuTool2, LabelTool3, _Aktualizovat_ButtonTool})
        _Doklady_Poznamky_Tools.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        _Doklady_Poznamky_Tools.Text = "Doklady_Poznamky_Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {_Doklady_Poznamky_Tools})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance1.Image = Global.Ixleza.Mzdy.My.Resources.Resources._New
        _New_ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        _New_ButtonTool1.SharedPropsInternal.Caption = "Nová"
        _New_ButtonTool1.SharedPropsInternal.Tag = "<LS:3029#>"
        Appearance2.Image = Global.Ixleza.Mzdy.My.Resources.Resources.Edit
        _Edit_ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        _Edit_ButtonTool1.SharedPropsInternal.Caption = "Otevřít"
        _Edit_ButtonTool1.SharedPropsInternal.Tag = "<LS:3030#>"
        Appearance3.Image = Global.Ixleza.Mzdy.My.Resources.Resources.close_16_a
        _Delete_ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        _Delete_ButtonTool1.SharedPropsInternal.Caption = "Odstranit"
        _Delete_ButtonTool1.SharedPropsInternal.Tag = "<LS:3031#>"
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenuTool1"
        PopupMenuTool1.SharedPropsInternal.Visible = False
        _Edit_ButtonTool2.InstanceProps.IsFirstInGroup = True
        _Aktualizovat_ButtonTool1.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {_New_ButtonTool2, _Edit_ButtonTool2, _Delete_ButtonTool2, _Aktualizovat_ButtonTool1})
        Appearance4.Image = Global.Ixleza.Mzdy.My.Resources.Resources.Refresh_16
        _Aktualizovat_ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        _Aktualizovat_ButtonTool2.SharedPropsInternal.Caption = "Aktualizovat"
        _Aktualizovat_ButtonTool2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        LabelTool1.SharedPropsInternal.Spring = True
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {_New_ButtonTool1, _Edit_ButtonTool1, _Delete_ButtonTool1, PopupMenuTool1, _Aktualizovat_ButtonTool2, LabelTool1})
        '
        'grd
        '
        Me.grd.AddButtonText = "Přidat plán"
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.grd, "PopupMenuTool1")
        Band.ColHeaderLines = 2
        Band.IndentationGroupByRow = 25
        Me.grd.DisplayLayout.BandsSerializer.Add(Band)
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.IsSuspended = False
        Me.grd.Location = New System.Drawing.Point(0, 25)
        Me.grd.Name = "grd"
        Me.grd.NoItemsLabel = "Žádné položky ke zobrazení"
        Me.grd.Size = New System.Drawing.Size(429, 203)
        Me.grd.StyleSetName = "gridstyle1"
        Me.grd.TabIndex = 27
        Me.grd.ViewAddButton = True
        '
        '_Doklady_Poznamky_Toolbars_Dock_Area_Top
        '
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Top.Name = "_Doklady_Poznamky_Toolbars_Dock_Area_Top"
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(429, 25)
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Doklady_Poznamky_Toolbars_Dock_Area_Bottom
        '
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 228)
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Bottom.Name = "_Doklady_Poznamky_Toolbars_Dock_Area_Bottom"
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(429, 0)
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Doklady_Poznamky_Toolbars_Dock_Area_Left
        '
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Left.Name = "_Doklady_Poznamky_Toolbars_Dock_Area_Left"
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 203)
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Doklady_Poznamky_Toolbars_Dock_Area_Right
        '
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(429, 25)
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Right.Name = "_Doklady_Poznamky_Toolbars_Dock_Area_Right"
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 203)
        Me._Doklady_Poznamky_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ctlYearPlan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me._Doklady_Poznamky_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Doklady_Poznamky_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Doklady_Poznamky_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Doklady_Poznamky_Toolbars_Dock_Area_Bottom)
        Me.Name = "ctlYearPlan"
        Me.Size = New System.Drawing.Size(429, 228)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents grd As Core.IxleZaGrid
    Friend WithEvents _Doklady_Poznamky_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Doklady_Poznamky_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Doklady_Poznamky_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Doklady_Poznamky_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

End Class
