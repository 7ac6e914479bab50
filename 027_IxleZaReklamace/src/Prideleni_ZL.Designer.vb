<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Prideleni_ZL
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

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Prideleni_ZL))
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Prideleni_ZL_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Prideleni_ZL_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Prideleni_ZL_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Prideleni_ZL_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.mn_Refresh = New System.Windows.Forms.MenuItem()
        Me.mn_Delete = New System.Windows.Forms.MenuItem()
        Me.mn_Export = New System.Windows.Forms.MenuItem()
        Me.ImgFolders = New System.Windows.Forms.ImageList(Me.components)
        Me.ImgLists = New System.Windows.Forms.ImageList(Me.components)
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.mn_Add = New System.Windows.Forms.MenuItem()
        Me.mn_Edit = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "-"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.LockToolbars = True
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool3, ButtonTool2, ButtonTool4})
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Appearance4.Image = Global.IxleZa.Reklamace.My.Resources.Resources.Edit
        ButtonTool5.SharedProps.AppearancesSmall.Appearance = Appearance4
        ButtonTool5.SharedProps.Caption = "Otevřít"
        ButtonTool5.SharedProps.Tag = "<LS:443#>"
        Appearance5.Image = Global.IxleZa.Reklamace.My.Resources.Resources.Export
        ButtonTool6.SharedProps.AppearancesSmall.Appearance = Appearance5
        ButtonTool6.SharedProps.Caption = "Export"
        ButtonTool6.SharedProps.Tag = "<LS:444#>"
        Appearance6.Image = Global.IxleZa.Reklamace.My.Resources.Resources._New
        ButtonTool7.SharedProps.AppearancesSmall.Appearance = Appearance6
        ButtonTool7.SharedProps.Caption = "Nový"
        ButtonTool7.SharedProps.Tag = "<LS:445#>"
        Appearance7.Image = Global.IxleZa.Reklamace.My.Resources.Resources.Delete
        ButtonTool8.SharedProps.AppearancesSmall.Appearance = Appearance7
        ButtonTool8.SharedProps.Caption = "Odstranit"
        ButtonTool8.SharedProps.Tag = "<LS:446#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8})
        '
        '_Prideleni_ZL_Toolbars_Dock_Area_Top
        '
        Me._Prideleni_ZL_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Prideleni_ZL_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Prideleni_ZL_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Prideleni_ZL_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Prideleni_ZL_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Prideleni_ZL_Toolbars_Dock_Area_Top.Name = "_Prideleni_ZL_Toolbars_Dock_Area_Top"
        Me._Prideleni_ZL_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(600, 0)
        Me._Prideleni_ZL_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Prideleni_ZL_Toolbars_Dock_Area_Bottom
        '
        Me._Prideleni_ZL_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Prideleni_ZL_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Prideleni_ZL_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Prideleni_ZL_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Prideleni_ZL_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 274)
        Me._Prideleni_ZL_Toolbars_Dock_Area_Bottom.Name = "_Prideleni_ZL_Toolbars_Dock_Area_Bottom"
        Me._Prideleni_ZL_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(600, 28)
        Me._Prideleni_ZL_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Prideleni_ZL_Toolbars_Dock_Area_Left
        '
        Me._Prideleni_ZL_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Prideleni_ZL_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Prideleni_ZL_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Prideleni_ZL_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Prideleni_ZL_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Prideleni_ZL_Toolbars_Dock_Area_Left.Name = "_Prideleni_ZL_Toolbars_Dock_Area_Left"
        Me._Prideleni_ZL_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 274)
        Me._Prideleni_ZL_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Prideleni_ZL_Toolbars_Dock_Area_Right
        '
        Me._Prideleni_ZL_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Prideleni_ZL_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Prideleni_ZL_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Prideleni_ZL_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Prideleni_ZL_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(600, 0)
        Me._Prideleni_ZL_Toolbars_Dock_Area_Right.Name = "_Prideleni_ZL_Toolbars_Dock_Area_Right"
        Me._Prideleni_ZL_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 274)
        Me._Prideleni_ZL_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'mn_Refresh
        '
        Me.mn_Refresh.Index = 4
        Me.mn_Refresh.Text = "Aktualizovat "
        '
        'mn_Delete
        '
        Me.mn_Delete.Index = 2
        Me.mn_Delete.Text = "Odstranit"
        '
        'mn_Export
        '
        Me.mn_Export.Index = 6
        Me.mn_Export.Text = "Export"
        '
        'ImgFolders
        '
        Me.ImgFolders.ImageStream = CType(resources.GetObject("ImgFolders.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgFolders.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgFolders.Images.SetKeyName(0, "")
        Me.ImgFolders.Images.SetKeyName(1, "")
        Me.ImgFolders.Images.SetKeyName(2, "")
        Me.ImgFolders.Images.SetKeyName(3, "")
        Me.ImgFolders.Images.SetKeyName(4, "")
        Me.ImgFolders.Images.SetKeyName(5, "")
        Me.ImgFolders.Images.SetKeyName(6, "")
        Me.ImgFolders.Images.SetKeyName(7, "")
        Me.ImgFolders.Images.SetKeyName(8, "")
        Me.ImgFolders.Images.SetKeyName(9, "")
        Me.ImgFolders.Images.SetKeyName(10, "")
        Me.ImgFolders.Images.SetKeyName(11, "")
        '
        'ImgLists
        '
        Me.ImgLists.ImageStream = CType(resources.GetObject("ImgLists.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgLists.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgLists.Images.SetKeyName(0, "")
        Me.ImgLists.Images.SetKeyName(1, "")
        Me.ImgLists.Images.SetKeyName(2, "")
        Me.ImgLists.Images.SetKeyName(3, "")
        Me.ImgLists.Images.SetKeyName(4, "")
        Me.ImgLists.Images.SetKeyName(5, "")
        Me.ImgLists.Images.SetKeyName(6, "")
        '
        'Grd
        '
        Me.Grd.ContextMenu = Me.ContextMenu1
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        UltraGridBand2.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridBand2.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
        UltraGridBand2.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.FilterDropDownButtonImageActive = CType(resources.GetObject("Grd.DisplayLayout.FilterDropDownButtonImageActive"), System.Drawing.Image)
        Me.Grd.DisplayLayout.InterBandSpacing = 10
        Me.Grd.DisplayLayout.Override.RowSelectorWidth = 12
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Me.Grd.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Grd.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(600, 274)
        Me.Grd.TabIndex = 208
        Me.Grd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mn_Add, Me.mn_Edit, Me.mn_Delete, Me.MenuItem4, Me.mn_Refresh, Me.MenuItem5, Me.mn_Export})
        '
        'mn_Add
        '
        Me.mn_Add.Index = 0
        Me.mn_Add.Text = "Přidat"
        '
        'mn_Edit
        '
        Me.mn_Edit.Index = 1
        Me.mn_Edit.Text = "Upravit"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 5
        Me.MenuItem5.Text = "-"
        '
        'Prideleni_ZL
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(600, 302)
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me._Prideleni_ZL_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Prideleni_ZL_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Prideleni_ZL_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Prideleni_ZL_Toolbars_Dock_Area_Top)
        Me.Name = "Prideleni_ZL"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents mn_Refresh As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Export As System.Windows.Forms.MenuItem
    Friend WithEvents ImgFolders As System.Windows.Forms.ImageList
    Friend WithEvents ImgLists As System.Windows.Forms.ImageList
    Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Delete As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Edit As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Add As System.Windows.Forms.MenuItem
    Friend WithEvents _Prideleni_ZL_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Prideleni_ZL_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Prideleni_ZL_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Prideleni_ZL_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
