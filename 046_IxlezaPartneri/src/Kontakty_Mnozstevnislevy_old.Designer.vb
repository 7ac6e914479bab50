<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Kontakty_Mnozstevnislevy_old
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ImgTool As System.Windows.Forms.ImageList
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ImgFolders As System.Windows.Forms.ImageList
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Toolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool1_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool2_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool28_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Kontakty_Mnozstevnislevy_old))
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ImgTool = New System.Windows.Forms.ImageList(Me.components)
        Me.ImgFolders = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd
        '
        UltraGridBand1.ColHeadersVisible = False
        UltraGridBand1.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        UltraGridBand1.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.BorderStyleCaption = Infragistics.Win.UIElementBorderStyle.[Default]
        Me.Grd.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Default]
        Me.Grd.DisplayLayout.GroupByBox.ButtonBorderStyle = Infragistics.Win.UIElementBorderStyle.[Default]
        Me.Grd.DisplayLayout.GroupByBox.Prompt = "Zde přetáhněte sloupce, které chcete seskupit."
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(488, 324)
        Me.Grd.TabIndex = 240
        Me.Grd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ImgTool
        '
        Me.ImgTool.ImageStream = CType(resources.GetObject("ImgTool.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgTool.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgTool.Images.SetKeyName(0, "")
        Me.ImgTool.Images.SetKeyName(1, "")
        Me.ImgTool.Images.SetKeyName(2, "")
        Me.ImgTool.Images.SetKeyName(3, "")
        Me.ImgTool.Images.SetKeyName(4, "")
        Me.ImgTool.Images.SetKeyName(5, "")
        Me.ImgTool.Images.SetKeyName(6, "")
        Me.ImgTool.Images.SetKeyName(7, "")
        Me.ImgTool.Images.SetKeyName(8, "")
        Me.ImgTool.Images.SetKeyName(9, "")
        Me.ImgTool.Images.SetKeyName(10, "")
        Me.ImgTool.Images.SetKeyName(11, "")
        Me.ImgTool.Images.SetKeyName(12, "")
        Me.ImgTool.Images.SetKeyName(13, "")
        Me.ImgTool.Images.SetKeyName(14, "")
        Me.ImgTool.Images.SetKeyName(15, "")
        Me.ImgTool.Images.SetKeyName(16, "")
        Me.ImgTool.Images.SetKeyName(17, "")
        Me.ImgTool.Images.SetKeyName(18, "")
        Me.ImgTool.Images.SetKeyName(19, "")
        Me.ImgTool.Images.SetKeyName(20, "")
        Me.ImgTool.Images.SetKeyName(21, "")
        Me.ImgTool.Images.SetKeyName(22, "")
        Me.ImgTool.Images.SetKeyName(23, "")
        Me.ImgTool.Images.SetKeyName(24, "")
        Me.ImgTool.Images.SetKeyName(25, "")
        Me.ImgTool.Images.SetKeyName(26, "")
        Me.ImgTool.Images.SetKeyName(27, "")
        Me.ImgTool.Images.SetKeyName(28, "")
        Me.ImgTool.Images.SetKeyName(29, "")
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
        Me.ImgFolders.Images.SetKeyName(12, "")
        Me.ImgFolders.Images.SetKeyName(13, "")
        Me.ImgFolders.Images.SetKeyName(14, "")
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        Toolbar1.DockedColumn = 0
        Toolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Toolbar1.DockedRow = 0
        Toolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool28})
        Toolbar1.Text = "tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Toolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool1_1.SharedProps.Caption = "Nový"
        ButtonTool1_1.SharedProps.Tag = "<LS:525#>"
        ButtonTool2_1.SharedProps.Caption = "Otevřít"
        ButtonTool2_1.SharedProps.Tag = "<LS:526#>"
        ButtonTool28_1.SharedProps.Caption = "Odstranit"
        ButtonTool28_1.SharedProps.Tag = "<LS:527#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_1, ButtonTool2_1, ButtonTool28_1})
        '
        '_Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Left
        '
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Left.Name = "_Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Left"
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 324)
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Right
        '
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(488, 0)
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Right.Name = "_Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Right"
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 324)
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Top
        '
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Top.Name = "_Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Top"
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(488, 0)
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Bottom
        '
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 324)
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Bottom.Name = "_Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Bottom"
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(488, 28)
        Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Kontakty_Mnozstevnislevy_old
        '
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Kontakty_Mnozstevnislevy_old_Toolbars_Dock_Area_Bottom)
        Me.Name = "Kontakty_Mnozstevnislevy_old"
        Me.Size = New System.Drawing.Size(488, 352)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
