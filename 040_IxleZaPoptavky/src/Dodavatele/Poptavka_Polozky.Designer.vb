Namespace Dodavatele
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Poptavka_Polozky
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Poptavka_Polozky))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Add")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Add")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool1_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add_Produkt")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool1_2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add_Text")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1_1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Add")
        Dim Appearance8_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool3_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add_Produkt")
        Dim ButtonTool4_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add_Text")
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.AxGridInfo1 = New Core.AXGridInfo
        Me.AxFindBar1 = New Core.AXFindBar
        Me.Imginfo = New System.Windows.Forms.PictureBox
        Me.ImgOK = New System.Windows.Forms.PictureBox
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._Seznam_Karty_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Seznam_Karty_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Seznam_Karty_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Seznam_Karty_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Img_Warning = New System.Windows.Forms.PictureBox
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imginfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Img_Warning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mn_PopUp")
        '
        'Grd
        '
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Appearance = Appearance1
        UltraGridBand1.ColHeadersVisible = False
        UltraGridBand1.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        UltraGridBand1.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutColMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.Grd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Etched
        Me.Grd.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonToolBase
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
        Me.Grd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance18.BackColor = System.Drawing.Color.Azure
        Appearance18.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance18.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance18.BorderColor2 = System.Drawing.Color.Transparent
        Appearance18.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance18
        Appearance28.BackColor = System.Drawing.Color.White
        Appearance28.BorderColor = System.Drawing.Color.White
        Appearance28.BorderColor2 = System.Drawing.Color.Transparent
        Appearance28.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.RowAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.Color.White
        Appearance29.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.Grd.DisplayLayout.Override.RowSelectorAppearance = Appearance29
        Me.Grd.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.Standard
        Me.Grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance30.BackColor = System.Drawing.Color.LightCyan
        Appearance30.BackColor2 = System.Drawing.Color.LightBlue
        Appearance30.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance30.BorderColor2 = System.Drawing.Color.White
        Appearance30.BorderColor3DBase = System.Drawing.Color.White
        Appearance30.FontData.Name = "Tahoma"
        Appearance30.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.SelectedRowAppearance = Appearance30
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 26)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(776, 464)
        Me.Grd.TabIndex = 305
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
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
        Me.AxFindBar1.Tag = ""
        Me.AxFindBar1.TOPValue = Core.AXFindBar.TopSelectEnum.Top_5000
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
        PopupMenuTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool11.InstanceProps.IsFirstInGroup = True
        PopupMenuTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, PopupMenuTool1, ButtonTool10, ButtonTool11, PopupMenuTool4})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance2.Image = Global.IxleZa.Poptavky.My.Resources.Resources.Edit
        ButtonTool14.SharedProps.AppearancesSmall.Appearance = Appearance2
        ButtonTool14.SharedProps.Caption = "Otevřít"
        ButtonTool14.SharedProps.Tag = "<LS:99#>"
        Appearance5.Image = Global.IxleZa.Poptavky.My.Resources.Resources.Printer_16
        ButtonTool28.SharedProps.AppearancesSmall.Appearance = Appearance5
        ButtonTool28.SharedProps.Caption = "Tisk"
        ButtonTool28.SharedProps.Tag = "<LS:100#>"
        Appearance6.Image = Global.IxleZa.Poptavky.My.Resources.Resources.Export
        ButtonTool29.SharedProps.AppearancesSmall.Appearance = Appearance6
        ButtonTool29.SharedProps.Caption = "Export"
        ButtonTool29.SharedProps.Tag = "<LS:101#>"
        PopupMenuTool3.SharedProps.Caption = "mn_PopUp"
        PopupMenuTool3.SharedProps.Visible = False
        PopupMenuTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool9.InstanceProps.IsFirstInGroup = True
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, PopupMenuTool2, ButtonTool8, ButtonTool9, ButtonTool13, ButtonTool5})
        Appearance10.Image = Global.IxleZa.Poptavky.My.Resources.Resources.RefreshB_16
        ButtonTool22.SharedProps.AppearancesSmall.Appearance = Appearance10
        ButtonTool22.SharedProps.Caption = "Aktualizovat"
        ButtonTool22.SharedProps.Tag = "<LS:102#>"
        Appearance8.Image = Global.IxleZa.Poptavky.My.Resources.Resources.Delete
        ButtonTool26.SharedProps.AppearancesSmall.Appearance = Appearance8
        ButtonTool26.SharedProps.Caption = "Odstranit"
        ButtonTool26.SharedProps.Tag = "<LS:103#>"
        Appearance9.Image = Global.IxleZa.Poptavky.My.Resources.Resources._New
        ButtonTool1_1.SharedProps.AppearancesSmall.Appearance = Appearance9
        ButtonTool1_1.SharedProps.Caption = "Nová z produktových karet"
        ButtonTool1_1.SharedProps.Tag = "<LS:104#>"
        Appearance7.Image = Global.IxleZa.Poptavky.My.Resources.Resources._New
        ButtonTool1_2.SharedProps.AppearancesSmall.Appearance = Appearance7
        ButtonTool1_2.SharedProps.Caption = "Nová textová položka"
        ButtonTool1_2.SharedProps.Tag = "<LS:105#>"
        Appearance8_1.Image = Global.IxleZa.Poptavky.My.Resources.Resources._New
        PopupMenuTool1_1.SharedProps.AppearancesSmall.Appearance = Appearance8_1
        PopupMenuTool1_1.SharedProps.Caption = "Nová"
        PopupMenuTool1_1.SharedProps.Tag = "<LS:106#>"
        PopupMenuTool1_1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3_1, ButtonTool4_1})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool14, ButtonTool28, ButtonTool29, PopupMenuTool3, ButtonTool22, ButtonTool26, ButtonTool1_1, ButtonTool1_2, PopupMenuTool1_1})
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
        'Poptavka_Polozky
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
        Me.Name = "Poptavka_Polozky"
        Me.Size = New System.Drawing.Size(776, 536)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imginfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Img_Warning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents AxFindBar1 As Core.AXFindBar
    Friend WithEvents Imginfo As System.Windows.Forms.PictureBox
    Friend WithEvents ImgOK As System.Windows.Forms.PictureBox
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Seznam_Karty_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Seznam_Karty_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Seznam_Karty_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Seznam_Karty_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Img_Warning As System.Windows.Forms.PictureBox

End Class
End Namespace
