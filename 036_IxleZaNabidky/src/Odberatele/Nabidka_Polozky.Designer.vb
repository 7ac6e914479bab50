Namespace Odberatele
    Partial Class Nabidka_Polozky
        Inherits System.Windows.Forms.UserControl

        Private components As System.ComponentModel.IContainer

        'UserControl overrides dispose to clean up the component list.
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
        Friend WithEvents AxGridInfo1 As Core.AXGridInfo
        Friend WithEvents ImgTool As System.Windows.Forms.ImageList
        Friend WithEvents ImgFolders As System.Windows.Forms.ImageList
        Friend WithEvents AxFindBar1 As Core.AXFindBar
        Friend WithEvents Imginfo As System.Windows.Forms.PictureBox
        Friend WithEvents ImgOK As System.Windows.Forms.PictureBox
        Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
        Friend WithEvents _Seznam_Karty_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Friend WithEvents _Seznam_Karty_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Friend WithEvents _Seznam_Karty_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Friend WithEvents _Seznam_Karty_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Friend WithEvents Img_Warning As System.Windows.Forms.PictureBox

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
            Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
            Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Add")
            Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
            Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
            Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
            Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
            Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
            Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
            Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
            Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
            Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Add")
            Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
            Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
            Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
            Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
            Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
            Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
            Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add_Produkt")
            Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add_Text")
            Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Add")
            Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add_Produkt")
            Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add_Text")
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Nabidka_Polozky))
            Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
            Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid
            Me.AxGridInfo1 = New Core.AXGridInfo
            Me.ImgTool = New System.Windows.Forms.ImageList(Me.components)
            Me.ImgFolders = New System.Windows.Forms.ImageList(Me.components)
            Me.AxFindBar1 = New Core.AXFindBar
            Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
            Me._Seznam_Karty_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
            Me._Seznam_Karty_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
            Me._Seznam_Karty_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
            Me._Seznam_Karty_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
            Me.Imginfo = New System.Windows.Forms.PictureBox
            Me.ImgOK = New System.Windows.Forms.PictureBox
            Me.Img_Warning = New System.Windows.Forms.PictureBox
            CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.Imginfo, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ImgOK, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.Img_Warning, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'Grd
            '
            Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mn_PopUp")
            Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
            Appearance1.BackColor = System.Drawing.Color.White
            Appearance1.FontData.Name = "Tahoma"
            Me.Grd.DisplayLayout.Appearance = Appearance1
            UltraGridBand1.ColHeadersVisible = False
            UltraGridBand1.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            UltraGridBand1.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
            Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
            Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            Me.Grd.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
            Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
            Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
            Me.Grd.DisplayLayout.Override.AllowRowLayoutColMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.None
            Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
            Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
            Me.Grd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
            Me.Grd.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Solid
            Me.Grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            Me.Grd.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.Solid
            Me.Grd.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
            Me.Grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
            Me.Grd.DisplayLayout.Override.CellPadding = 0
            Me.Grd.DisplayLayout.Override.CellSpacing = 0
            Me.Grd.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.VisibleRows
            Appearance17.BackColor = System.Drawing.Color.Gainsboro
            Appearance17.BorderColor = System.Drawing.Color.Gainsboro
            Appearance17.BorderColor2 = System.Drawing.Color.Transparent
            Appearance17.BorderColor3DBase = System.Drawing.Color.Transparent
            Appearance17.FontData.BoldAsString = "False"
            Appearance17.FontData.ItalicAsString = "False"
            Appearance17.FontData.Name = "Tahoma"
            Appearance17.ForeColor = System.Drawing.Color.Black
            Me.Grd.DisplayLayout.Override.HeaderAppearance = Appearance17
            Me.Grd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
            Appearance2.BackColor = System.Drawing.Color.Azure
            Appearance2.BackColor2 = System.Drawing.Color.AliceBlue
            Appearance2.BackColorAlpha = Infragistics.Win.Alpha.Transparent
            Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            Appearance2.BorderColor = System.Drawing.Color.PaleTurquoise
            Appearance2.BorderColor2 = System.Drawing.Color.Transparent
            Appearance2.BorderColor3DBase = System.Drawing.Color.Transparent
            Me.Grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance2
            Appearance3.BackColor = System.Drawing.Color.White
            Appearance3.BorderColor = System.Drawing.Color.White
            Appearance3.BorderColor2 = System.Drawing.Color.Transparent
            Appearance3.BorderColor3DBase = System.Drawing.Color.Transparent
            Me.Grd.DisplayLayout.Override.RowAppearance = Appearance3
            Appearance4.BackColor = System.Drawing.Color.White
            Appearance4.BackColor2 = System.Drawing.Color.Gainsboro
            Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.None
            Me.Grd.DisplayLayout.Override.RowSelectorAppearance = Appearance4
            Me.Grd.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.Standard
            Me.Grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
            Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
            Appearance5.BackColor = System.Drawing.Color.LightCyan
            Appearance5.BackColor2 = System.Drawing.Color.LightBlue
            Appearance5.BackColorAlpha = Infragistics.Win.Alpha.Opaque
            Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            Appearance5.BorderColor = System.Drawing.Color.DeepSkyBlue
            Appearance5.BorderColor2 = System.Drawing.Color.White
            Appearance5.BorderColor3DBase = System.Drawing.Color.White
            Appearance5.FontData.Name = "Tahoma"
            Appearance5.ForeColor = System.Drawing.Color.Black
            Me.Grd.DisplayLayout.Override.SelectedRowAppearance = Appearance5
            Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Grd.Location = New System.Drawing.Point(0, 26)
            Me.Grd.Name = "Grd"
            Me.Grd.Size = New System.Drawing.Size(776, 464)
            Me.Grd.TabIndex = 305
            Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
            '
            'AxGridInfo1
            '
            Me.AxGridInfo1.BackColor = System.Drawing.Color.White
            Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.AxGridInfo1.Grid = Me.Grd
            Me.AxGridInfo1.Location = New System.Drawing.Point(0, 490)
            Me.AxGridInfo1.Name = "AxGridInfo1"
            Me.AxGridInfo1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
            Me.AxGridInfo1.Size = New System.Drawing.Size(776, 18)
            Me.AxGridInfo1.TabIndex = 306
            Me.AxGridInfo1.ViewHidden = True
            Me.AxGridInfo1.ViewSelected = True
            Me.AxGridInfo1.ViewTotal = True
            Me.AxGridInfo1.ViewVisible = True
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
            Me.ImgTool.Images.SetKeyName(31, "")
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
            Me.AxFindBar1.FindButtonCaption = "Hledat"
            Me.AxFindBar1.FindButtonVisible = False
            Me.AxFindBar1.FindedText = ""
            Me.AxFindBar1.FindVisible = False
            Me.AxFindBar1.Grid = Nothing
            Me.AxFindBar1.GridDesignerVisible = True
            Me.AxFindBar1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
            Me.AxFindBar1.HiddenColumns = ""
            Me.AxFindBar1.Location = New System.Drawing.Point(0, 0)
            Me.AxFindBar1.Name = "AxFindBar1"
            Me.AxFindBar1.Size = New System.Drawing.Size(776, 26)
            Me.AxFindBar1.SwitchDateButtonVisible = False
            Me.AxFindBar1.TabIndex = 307
            Me.AxFindBar1.TOPValue = Core.AXFindBar.TopSelectEnum.Vsechny
            Me.AxFindBar1.UCTCtvrtleti = 1
            Me.AxFindBar1.UCTCtvrtletiChecked = False
            Me.AxFindBar1.UCTCtvrtletiCheckVisible = False
            Me.AxFindBar1.UCTCtvrtletiVisible = False
            Me.AxFindBar1.UCTDatum = New Date(2003, 10, 11, 0, 0, 0, 0)
            Me.AxFindBar1.UCTDatumVisible = False
            Me.AxFindBar1.UCTMesic = 1
            Me.AxFindBar1.UCTMesicChecked = False
            Me.AxFindBar1.UCTMesicCheckVisible = False
            Me.AxFindBar1.UCTMesicVisible = False
            Me.AxFindBar1.UCTRok = 2007
            Me.AxFindBar1.UCTRokChecked = False
            Me.AxFindBar1.UCTRokCheckVisible = False
            Me.AxFindBar1.UCTRokVisible = False
            Me.AxFindBar1.ViewTOPSelect = False
            '
            'UltraToolbarsManager1
            '
            Me.UltraToolbarsManager1.DesignerFlags = 1
            Me.UltraToolbarsManager1.DockWithinContainer = Me
            Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
            Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
            Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
            UltraToolbar3.DockedColumn = 0
            UltraToolbar3.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
            UltraToolbar3.DockedRow = 0
            PopupMenuTool2.InstanceProps.IsFirstInGroup = True
            ButtonTool8.InstanceProps.IsFirstInGroup = True
            PopupMenuTool1.InstanceProps.IsFirstInGroup = True
            UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, PopupMenuTool2, ButtonTool7, ButtonTool8, PopupMenuTool1})
            UltraToolbar3.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
            UltraToolbar3.Text = "Tools"
            Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar3})
            Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Flip
            Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
            Appearance8.Image = My.Resources.Edit
            ButtonTool9.SharedProps.AppearancesSmall.Appearance = Appearance8
            ButtonTool9.SharedProps.Caption = "Otevřít"
            ButtonTool9.SharedProps.Tag = "<LS:122#>"
            Appearance9.Image = My.Resources.Printer_16
            ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance9
            ButtonTool10.SharedProps.Caption = "Tisk"
            ButtonTool10.SharedProps.Tag = "<LS:123#>"
            Appearance10.Image = My.Resources.Export
            ButtonTool11.SharedProps.AppearancesSmall.Appearance = Appearance10
            ButtonTool11.SharedProps.Caption = "Export"
            ButtonTool11.SharedProps.Tag = "<LS:124#>"
            PopupMenuTool8.SharedProps.Caption = "mn_PopUp"
            PopupMenuTool8.SharedProps.Visible = False
            PopupMenuTool7.InstanceProps.IsFirstInGroup = True
            ButtonTool14.InstanceProps.IsFirstInGroup = True
            ButtonTool2.InstanceProps.IsFirstInGroup = True
            PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool12, PopupMenuTool7, ButtonTool13, ButtonTool14, ButtonTool6, ButtonTool2})
            Appearance11.Image = My.Resources.RefreshB_16
            ButtonTool3.SharedProps.AppearancesSmall.Appearance = Appearance11
            ButtonTool3.SharedProps.Caption = "Aktualizovat"
            ButtonTool3.SharedProps.Tag = "<LS:125#>"
            Appearance12.Image = My.Resources.Delete
            ButtonTool4.SharedProps.AppearancesSmall.Appearance = Appearance12
            ButtonTool4.SharedProps.Caption = "Odstranit"
            ButtonTool4.SharedProps.Tag = "<LS:126#>"
            ButtonTool5.SharedProps.Caption = "Nová z produktových karet"
            ButtonTool5.SharedProps.Tag = "<LS:127#>"
            ButtonTool20.SharedProps.Caption = "Nová textová položka"
            ButtonTool20.SharedProps.Tag = "<LS:128#>"
            Appearance13.Image = My.Resources._New
            PopupMenuTool4.SharedProps.AppearancesSmall.Appearance = Appearance13
            PopupMenuTool4.SharedProps.Caption = "Nová"
            PopupMenuTool4.SharedProps.Tag = "<LS:129#>"
            PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool18, ButtonTool19})
            Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10, ButtonTool11, PopupMenuTool8, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool20, PopupMenuTool4})
            '
            '_Seznam_Karty_Toolbars_Dock_Area_Top
            '
            Me._Seznam_Karty_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
            Me._Seznam_Karty_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
            Me._Seznam_Karty_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
            Me._Seznam_Karty_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
            Me._Seznam_Karty_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
            Me._Seznam_Karty_Toolbars_Dock_Area_Top.Name = "_Seznam_Karty_Toolbars_Dock_Area_Top"
            Me._Seznam_Karty_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(776, 0)
            Me._Seznam_Karty_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
            '
            '_Seznam_Karty_Toolbars_Dock_Area_Bottom
            '
            Me._Seznam_Karty_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
            Me._Seznam_Karty_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
            Me._Seznam_Karty_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
            Me._Seznam_Karty_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
            Me._Seznam_Karty_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 508)
            Me._Seznam_Karty_Toolbars_Dock_Area_Bottom.Name = "_Seznam_Karty_Toolbars_Dock_Area_Bottom"
            Me._Seznam_Karty_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(776, 28)
            Me._Seznam_Karty_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
            '
            '_Seznam_Karty_Toolbars_Dock_Area_Left
            '
            Me._Seznam_Karty_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
            Me._Seznam_Karty_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
            Me._Seznam_Karty_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
            Me._Seznam_Karty_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
            Me._Seznam_Karty_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
            Me._Seznam_Karty_Toolbars_Dock_Area_Left.Name = "_Seznam_Karty_Toolbars_Dock_Area_Left"
            Me._Seznam_Karty_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 508)
            Me._Seznam_Karty_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
            '
            '_Seznam_Karty_Toolbars_Dock_Area_Right
            '
            Me._Seznam_Karty_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
            Me._Seznam_Karty_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
            Me._Seznam_Karty_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
            Me._Seznam_Karty_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
            Me._Seznam_Karty_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(776, 0)
            Me._Seznam_Karty_Toolbars_Dock_Area_Right.Name = "_Seznam_Karty_Toolbars_Dock_Area_Right"
            Me._Seznam_Karty_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 508)
            Me._Seznam_Karty_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
            '
            'Imginfo
            '
            Me.Imginfo.BackColor = System.Drawing.Color.Lavender
            Me.Imginfo.Image = CType(resources.GetObject("Imginfo.Image"), System.Drawing.Image)
            Me.Imginfo.Location = New System.Drawing.Point(397, 281)
            Me.Imginfo.Name = "Imginfo"
            Me.Imginfo.Size = New System.Drawing.Size(36, 20)
            Me.Imginfo.TabIndex = 310
            Me.Imginfo.TabStop = False
            Me.Imginfo.Visible = False
            '
            'ImgOK
            '
            Me.ImgOK.BackColor = System.Drawing.Color.Lavender
            Me.ImgOK.Image = CType(resources.GetObject("ImgOK.Image"), System.Drawing.Image)
            Me.ImgOK.Location = New System.Drawing.Point(399, 251)
            Me.ImgOK.Name = "ImgOK"
            Me.ImgOK.Size = New System.Drawing.Size(36, 20)
            Me.ImgOK.TabIndex = 309
            Me.ImgOK.TabStop = False
            Me.ImgOK.Visible = False
            '
            'Img_Warning
            '
            Me.Img_Warning.BackColor = System.Drawing.Color.Lavender
            Me.Img_Warning.Image = CType(resources.GetObject("Img_Warning.Image"), System.Drawing.Image)
            Me.Img_Warning.Location = New System.Drawing.Point(399, 225)
            Me.Img_Warning.Name = "Img_Warning"
            Me.Img_Warning.Size = New System.Drawing.Size(36, 20)
            Me.Img_Warning.TabIndex = 308
            Me.Img_Warning.TabStop = False
            Me.Img_Warning.Visible = False
            '
            'Nabidka_Polozky
            '
            Me.Controls.Add(Me.Grd)
            Me.Controls.Add(Me.Imginfo)
            Me.Controls.Add(Me.ImgOK)
            Me.Controls.Add(Me.Img_Warning)
            Me.Controls.Add(Me.AxGridInfo1)
            Me.Controls.Add(Me.AxFindBar1)
            Me.Controls.Add(Me._Seznam_Karty_Toolbars_Dock_Area_Left)
            Me.Controls.Add(Me._Seznam_Karty_Toolbars_Dock_Area_Right)
            Me.Controls.Add(Me._Seznam_Karty_Toolbars_Dock_Area_Top)
            Me.Controls.Add(Me._Seznam_Karty_Toolbars_Dock_Area_Bottom)
            Me.Name = "Nabidka_Polozky"
            Me.Size = New System.Drawing.Size(776, 536)
            CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.Imginfo, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ImgOK, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.Img_Warning, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
