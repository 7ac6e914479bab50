Partial Class FrmNavrhySeznam
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GrdUpr As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _FrmNavrhySeznam_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmNavrhySeznam_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmNavrhySeznam_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmNavrhySeznam_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents LI1 As Ixleza.Controls.ILabel
    Friend WithEvents PG1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents pn_Progress As System.Windows.Forms.Panel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNavrhySeznam))
        Me.GrdUpr = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.pn_Progress = New System.Windows.Forms.Panel()
        Me.LI1 = New Ixleza.Controls.ILabel()
        Me.PG1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        CType(Me.GrdUpr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pn_Progress.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrdUpr
        '
        Me.GrdUpr.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdUpr.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GrdUpr.DisplayLayout.InterBandSpacing = 10
        Me.GrdUpr.DisplayLayout.Override.RowSelectorWidth = 12
        Me.GrdUpr.DisplayLayout.Override.RowSpacingAfter = 0
        Me.GrdUpr.DisplayLayout.Override.RowSpacingBefore = 0
        Me.GrdUpr.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.GrdUpr.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.GrdUpr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdUpr.Location = New System.Drawing.Point(8, 30)
        Me.GrdUpr.Name = "GrdUpr"
        Me.GrdUpr.Size = New System.Drawing.Size(742, 374)
        Me.GrdUpr.TabIndex = 26
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4})
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance1.Image = My.Resources._New
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool5.SharedPropsInternal.Caption = "Nový"
        ButtonTool5.SharedPropsInternal.Tag = "<LS:423#>"
        Appearance2.Image = My.Resources.Edit
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool6.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool6.SharedPropsInternal.Tag = "<LS:424#>"
        Appearance3.Image = My.Resources.Delete
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool7.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool7.SharedPropsInternal.Tag = "<LS:425#>"
        Appearance4.Image = My.Resources.Export
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool8.SharedPropsInternal.Caption = "Export"
        ButtonTool8.SharedPropsInternal.Tag = "<LS:426#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8})
        '
        '_FrmNavrhySeznam_Toolbars_Dock_Area_Left
        '
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 30)
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Left.Name = "_FrmNavrhySeznam_Toolbars_Dock_Area_Left"
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 374)
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmNavrhySeznam_Toolbars_Dock_Area_Right
        '
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(750, 30)
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Right.Name = "_FrmNavrhySeznam_Toolbars_Dock_Area_Right"
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 374)
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmNavrhySeznam_Toolbars_Dock_Area_Top
        '
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Top.Name = "_FrmNavrhySeznam_Toolbars_Dock_Area_Top"
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(758, 30)
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmNavrhySeznam_Toolbars_Dock_Area_Bottom
        '
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 404)
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Bottom.Name = "_FrmNavrhySeznam_Toolbars_Dock_Area_Bottom"
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(758, 36)
        Me._FrmNavrhySeznam_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'pn_Progress
        '
        Me.pn_Progress.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pn_Progress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pn_Progress.Controls.Add(Me.LI1)
        Me.pn_Progress.Controls.Add(Me.PG1)
        Me.pn_Progress.Location = New System.Drawing.Point(182, 174)
        Me.pn_Progress.Name = "pn_Progress"
        Me.pn_Progress.Size = New System.Drawing.Size(392, 38)
        Me.pn_Progress.TabIndex = 31
        Me.pn_Progress.Visible = False
        '
        'LI1
        '
        Me.LI1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LI1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LI1.Location = New System.Drawing.Point(0, 0)
        Me.LI1.Name = "LI1"
        Me.LI1.Size = New System.Drawing.Size(388, 16)
        Me.LI1.TabIndex = 48
        Me.LI1.Text = "---"
        '
        'PG1
        '
        Me.PG1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PG1.Location = New System.Drawing.Point(0, 16)
        Me.PG1.Name = "PG1"
        Me.PG1.Size = New System.Drawing.Size(388, 18)
        Me.PG1.TabIndex = 47
        Me.PG1.Text = "[Formatted]"
        '
        'FrmNavrhySeznam
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(758, 440)
        Me.Controls.Add(Me.pn_Progress)
        Me.Controls.Add(Me.GrdUpr)
        Me.Controls.Add(Me._FrmNavrhySeznam_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmNavrhySeznam_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmNavrhySeznam_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmNavrhySeznam_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmNavrhySeznam"
        Me.Tag = "<LS:18#>"
        Me.Text = "Seznam návrhů objednávek"
        CType(Me.GrdUpr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pn_Progress.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
