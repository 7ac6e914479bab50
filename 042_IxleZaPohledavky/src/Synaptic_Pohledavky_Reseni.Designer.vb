<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Pohledavky_Reseni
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

    Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ImgZahranicni As System.Windows.Forms.PictureBox
    Friend WithEvents ImgUser As System.Windows.Forms.PictureBox
    Friend WithEvents ImgSystem As System.Windows.Forms.PictureBox
    Friend WithEvents ImgSplneno As System.Windows.Forms.PictureBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnpopup")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Synaptic_Pohledavky_Reseni))
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ImgZahranicni = New System.Windows.Forms.PictureBox()
        Me.ImgUser = New System.Windows.Forms.PictureBox()
        Me.ImgSystem = New System.Windows.Forms.PictureBox()
        Me.ImgSplneno = New System.Windows.Forms.PictureBox()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgZahranicni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgSplneno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mnpopup")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Appearance29.BackColor = System.Drawing.Color.White
        Appearance29.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Appearance = Appearance29
        UltraGridBand7.ColHeadersVisible = False
        UltraGridBand7.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        UltraGridBand7.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.Grd.DisplayLayout.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = CType(1, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutColMoving = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowMoving)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = CType(1, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing)
        Me.Grd.DisplayLayout.Override.BorderStyleCell = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleHeader = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleRow = CType(16, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleRowSelector = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooterCaption = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryValue = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleTemplateAddRow = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.Grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.CellPadding = 0
        Me.Grd.DisplayLayout.Override.CellSpacing = 0
        Me.Grd.DisplayLayout.Override.ColumnAutoSizeMode = CType(2, Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode)
        Appearance30.BackColor = System.Drawing.Color.Gainsboro
        Appearance30.BorderColor = System.Drawing.Color.Gainsboro
        Appearance30.BorderColor2 = System.Drawing.Color.Transparent
        Appearance30.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance30.FontData.BoldAsString = "False"
        Appearance30.FontData.ItalicAsString = "False"
        Appearance30.FontData.Name = "Tahoma"
        Appearance30.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.HeaderAppearance = Appearance30
        Me.Grd.DisplayLayout.Override.HeaderStyle = CType(4, Infragistics.Win.HeaderStyle)
        Appearance31.BackColor = System.Drawing.Color.Azure
        Appearance31.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance31.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance31.BorderColor2 = System.Drawing.Color.Transparent
        Appearance31.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance31
        Appearance32.BackColor = System.Drawing.Color.White
        Appearance32.BorderColor = System.Drawing.Color.White
        Appearance32.BorderColor2 = System.Drawing.Color.Transparent
        Appearance32.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.RowAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.Color.White
        Appearance33.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.Grd.DisplayLayout.Override.RowSelectorAppearance = Appearance33
        Me.Grd.DisplayLayout.Override.RowSelectorStyle = CType(1, Infragistics.Win.HeaderStyle)
        Me.Grd.DisplayLayout.Override.RowSizing = CType(4, Infragistics.Win.UltraWinGrid.RowSizing)
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance34.BackColor = System.Drawing.Color.LightCyan
        Appearance34.BackColor2 = System.Drawing.Color.LightBlue
        Appearance34.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance34.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance34.BorderColor2 = System.Drawing.Color.White
        Appearance34.BorderColor3DBase = System.Drawing.Color.White
        Appearance34.FontData.Name = "Tahoma"
        Appearance34.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.SelectedRowAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.Override.SummaryFooterAppearance = Appearance35
        Appearance36.BackColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.Color.White
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Override.SummaryValueAppearance = Appearance37
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(560, 332)
        Me.Grd.TabIndex = 276
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = CType(3, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        ButtonTool27.InstanceProps.IsFirstInGroup = True
        ButtonTool31.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool22, ButtonTool27, ButtonTool28, ButtonTool31})
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Appearance1.Image = Global.IxleZa.Pohledavky.My.Resources.Resources._New
        ButtonTool5.SharedProps.AppearancesSmall.Appearance = Appearance1
        ButtonTool5.SharedProps.Caption = "Nový"
        ButtonTool5.SharedProps.Tag = "<LS:181#>"
        Appearance2.Image = Global.IxleZa.Pohledavky.My.Resources.Resources.Delete
        ButtonTool6.SharedProps.AppearancesSmall.Appearance = Appearance2
        ButtonTool6.SharedProps.Caption = "Odstranit"
        ButtonTool6.SharedProps.Tag = "<LS:182#>"
        Appearance3.Image = Global.IxleZa.Pohledavky.My.Resources.Resources.Edit
        ButtonTool7.SharedProps.AppearancesSmall.Appearance = Appearance3
        ButtonTool7.SharedProps.Caption = "Otevřít"
        ButtonTool7.SharedProps.Tag = "<LS:183#>"
        Appearance4.Image = Global.IxleZa.Pohledavky.My.Resources.Resources.Refresh_16
        ButtonTool8.SharedProps.AppearancesSmall.Appearance = Appearance4
        ButtonTool8.SharedProps.Caption = "Aktualizovat"
        ButtonTool8.SharedProps.Tag = "<LS:184#>"
        PopupMenuTool1.SharedProps.Caption = "mnpopup"
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool1, ButtonTool2, ButtonTool3})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, PopupMenuTool1})
        '
        '_Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Top
        '
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Top.Name = "_Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Top"
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(560, 0)
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Bottom
        '
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 332)
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Bottom.Name = "_Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Bottom"
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(560, 28)
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Left
        '
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Left.Name = "_Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Left"
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 332)
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Right
        '
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(560, 0)
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Right.Name = "_Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Right"
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 332)
        Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ImgZahranicni
        '
        Me.ImgZahranicni.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ImgZahranicni.Image = CType(resources.GetObject("ImgZahranicni.Image"), System.Drawing.Image)
        Me.ImgZahranicni.Location = New System.Drawing.Point(120, 260)
        Me.ImgZahranicni.Name = "ImgZahranicni"
        Me.ImgZahranicni.Size = New System.Drawing.Size(54, 24)
        Me.ImgZahranicni.TabIndex = 280
        Me.ImgZahranicni.TabStop = False
        Me.ImgZahranicni.Visible = False
        '
        'ImgUser
        '
        Me.ImgUser.Image = CType(resources.GetObject("ImgUser.Image"), System.Drawing.Image)
        Me.ImgUser.Location = New System.Drawing.Point(292, 169)
        Me.ImgUser.Name = "ImgUser"
        Me.ImgUser.Size = New System.Drawing.Size(20, 26)
        Me.ImgUser.TabIndex = 286
        Me.ImgUser.TabStop = False
        Me.ImgUser.Visible = False
        '
        'ImgSystem
        '
        Me.ImgSystem.Image = CType(resources.GetObject("ImgSystem.Image"), System.Drawing.Image)
        Me.ImgSystem.Location = New System.Drawing.Point(248, 166)
        Me.ImgSystem.Name = "ImgSystem"
        Me.ImgSystem.Size = New System.Drawing.Size(20, 26)
        Me.ImgSystem.TabIndex = 285
        Me.ImgSystem.TabStop = False
        Me.ImgSystem.Visible = False
        '
        'ImgSplneno
        '
        Me.ImgSplneno.Image = CType(resources.GetObject("ImgSplneno.Image"), System.Drawing.Image)
        Me.ImgSplneno.Location = New System.Drawing.Point(342, 198)
        Me.ImgSplneno.Name = "ImgSplneno"
        Me.ImgSplneno.Size = New System.Drawing.Size(20, 26)
        Me.ImgSplneno.TabIndex = 287
        Me.ImgSplneno.TabStop = False
        Me.ImgSplneno.Visible = False
        '
        'Synaptic_Pohledavky_Reseni
        '
        Me.Controls.Add(Me.ImgSplneno)
        Me.Controls.Add(Me.ImgUser)
        Me.Controls.Add(Me.ImgSystem)
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.ImgZahranicni)
        Me.Controls.Add(Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Synaptic_Pohledavky_Doklady_Toolbars_Dock_Area_Bottom)
        Me.Name = "Synaptic_Pohledavky_Reseni"
        Me.Size = New System.Drawing.Size(560, 360)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgZahranicni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgSplneno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
