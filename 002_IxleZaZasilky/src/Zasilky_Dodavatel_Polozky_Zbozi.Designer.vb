Partial Class Zasilky_Dodavatel_Polozky_Zbozi
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents img_Info As System.Windows.Forms.PictureBox
    Friend WithEvents AxFindBar1 As Core.AXFindBar
    Friend WithEvents ImgFolders As System.Windows.Forms.ImageList
    Friend WithEvents ImgTool As System.Windows.Forms.ImageList
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents _Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private components As System.ComponentModel.IContainer


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Zasilky_Dodavatel_Polozky_Zbozi))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.img_Info = New System.Windows.Forms.PictureBox
        Me.AxFindBar1 = New Core.AXFindBar
        Me.ImgFolders = New System.Windows.Forms.ImageList(Me.components)
        Me.ImgTool = New System.Windows.Forms.ImageList(Me.components)
        Me.AxGridInfo1 = New Core.AXGridInfo
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.img_Info, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.FilterDropDownButtonImageActive = CType(resources.GetObject("Grd.DisplayLayout.FilterDropDownButtonImageActive"), System.Drawing.Image)
        Me.Grd.DisplayLayout.GroupByBox.ButtonConnectorColor = System.Drawing.Color.LightGray
        Me.Grd.DisplayLayout.InterBandSpacing = 10
        Me.Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Grd.DisplayLayout.Override.RowSelectorWidth = 12
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Me.Grd.DisplayLayout.PriorityScrolling = True
        Me.Grd.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Grd.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 26)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(734, 384)
        Me.Grd.TabIndex = 285
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.WindowsXPCommandBar
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        ButtonTool8.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, ButtonTool15, ButtonTool18})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance16.Image = My.Resources.Resources._New
        ButtonTool5.SharedProps.AppearancesLarge.Appearance = Appearance16
        Appearance77.Image = My.Resources.Resources._New
        ButtonTool5.SharedProps.AppearancesSmall.Appearance = Appearance77
        ButtonTool5.SharedProps.Caption = "Nová"
        ButtonTool5.SharedProps.Tag = "<LS:49#>"
        Appearance5.Image = My.Resources.Resources.Edit
        ButtonTool9.SharedProps.AppearancesLarge.Appearance = Appearance5
        Appearance9.Image = My.Resources.Resources.Edit
        ButtonTool9.SharedProps.AppearancesSmall.Appearance = Appearance9
        ButtonTool9.SharedProps.Caption = "Otevřít"
        ButtonTool9.SharedProps.Tag = "<LS:50#>"
        Appearance10.Image = My.Resources.Resources.Delete
        ButtonTool10.SharedProps.AppearancesLarge.Appearance = Appearance10
        Appearance11.Image = My.Resources.Resources.Delete
        ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance11
        ButtonTool10.SharedProps.Caption = "Odstranit"
        ButtonTool10.SharedProps.Tag = "<LS:51#>"
        Appearance12.Image = My.Resources.Resources.Export
        ButtonTool11.SharedProps.AppearancesLarge.Appearance = Appearance12
        Appearance13.Image = My.Resources.Resources.Export
        ButtonTool11.SharedProps.AppearancesSmall.Appearance = Appearance13
        ButtonTool11.SharedProps.Caption = "Export"
        ButtonTool11.SharedProps.Tag = "<LS:52#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool9, ButtonTool10, ButtonTool11})
        '
        '_Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Top
        '
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Top.Name = "_Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Top"
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(734, 0)
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Bottom
        '
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 428)
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Bottom.Name = "_Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Bottom"
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(734, 28)
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Left
        '
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Left.Name = "_Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Left"
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 428)
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Right
        '
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(734, 0)
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Right.Name = "_Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Right"
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 428)
        Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.img_Info)
        Me.GroupBox1.Location = New System.Drawing.Point(210, 226)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(130, 78)
        Me.GroupBox1.TabIndex = 286
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'img_Info
        '
        Me.img_Info.Image = CType(resources.GetObject("img_Info.Image"), System.Drawing.Image)
        Me.img_Info.Location = New System.Drawing.Point(14, 28)
        Me.img_Info.Name = "img_Info"
        Me.img_Info.Size = New System.Drawing.Size(32, 24)
        Me.img_Info.TabIndex = 0
        Me.img_Info.TabStop = False
        '
        'AxFindBar1
        '
        Me.AxFindBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.AxFindBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxFindBar1.DockControl = Nothing
        Me.AxFindBar1.FilterDate = False
        Me.AxFindBar1.FilterDateCheckVisible = False
        Me.AxFindBar1.FilterDateFrom = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateTo = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateVisible = False
        Me.AxFindBar1.FilterValue = False
        Me.AxFindBar1.FilterValueFrom = 0
        Me.AxFindBar1.FilterValueTo = 0
        Me.AxFindBar1.FilterValueVisible = False
        Me.AxFindBar1.FindButtonCaption = "Hledani"
        Me.AxFindBar1.FindButtonVisible = True
        Me.AxFindBar1.FindedText = ""
        Me.AxFindBar1.FindVisible = True
        Me.AxFindBar1.Grid = Nothing
        Me.AxFindBar1.GridDesignerVisible = True
        Me.AxFindBar1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.AxFindBar1.HiddenColumns = ""
        Me.AxFindBar1.Location = New System.Drawing.Point(0, 0)
        Me.AxFindBar1.Name = "AxFindBar1"
        Me.AxFindBar1.Size = New System.Drawing.Size(734, 26)
        Me.AxFindBar1.SwitchDateButtonVisible = False
        Me.AxFindBar1.TabIndex = 288
        Me.AxFindBar1.TOPValue = Core.AXFindBar.TopSelectEnum.All
        Me.AxFindBar1.UCTCtvrtleti = 1
        Me.AxFindBar1.UCTCtvrtletiChecked = False
        Me.AxFindBar1.UCTCtvrtletiCheckVisible = False
        Me.AxFindBar1.UCTCtvrtletiVisible = False
        Me.AxFindBar1.UCTDatum = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.UCTDatumVisible = False
        Me.AxFindBar1.UCTMesic = 8
        Me.AxFindBar1.UCTMesicChecked = False
        Me.AxFindBar1.UCTMesicCheckVisible = False
        Me.AxFindBar1.UCTMesicVisible = False
        Me.AxFindBar1.UCTRok = 2007
        Me.AxFindBar1.UCTRokChecked = False
        Me.AxFindBar1.UCTRokCheckVisible = False
        Me.AxFindBar1.UCTRokVisible = False
        Me.AxFindBar1.ViewTOPSelect = False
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
        Me.ImgTool.Images.SetKeyName(30, "")
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 410)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.AxGridInfo1.Size = New System.Drawing.Size(734, 18)
        Me.AxGridInfo1.TabIndex = 287
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = True
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'Zasilky_Dodavatel_Polozky_Zbozi
        '
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.AxFindBar1)
        Me.Controls.Add(Me.AxGridInfo1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Zasilky_Dodavatel_Polozky_Zbozi_Toolbars_Dock_Area_Bottom)
        Me.Name = "Zasilky_Dodavatel_Polozky_Zbozi"
        Me.Size = New System.Drawing.Size(734, 456)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.img_Info, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
