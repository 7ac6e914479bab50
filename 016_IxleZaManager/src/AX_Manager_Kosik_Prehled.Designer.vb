Partial Class AX_Manager_Kosik_Prehled
    Inherits System.Windows.Forms.UserControl

    'UserControl byl přetížen a vyčistí seznam komponent.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If Me.DesignMode Then Exit Sub
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Požadováno Návrhovým prvkem Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents mn_Kosik As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Delete As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Produkt As System.Windows.Forms.MenuItem
    Friend WithEvents mn_cross As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Aktualizovat As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Obrazek As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Podprodukt As System.Windows.Forms.MenuItem
    Friend WithEvents mn_SkladKarta As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Nezpracovane As System.Windows.Forms.MenuItem
    Friend WithEvents mn_SkladPodkarta As System.Windows.Forms.MenuItem
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _AX_Manager_Kosik_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_Manager_Kosik_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_Manager_Kosik_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_Manager_Kosik_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents AxFindBar1 As Core.AXFindBar
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo

    'Poznámka: Následující procedura je požadována Návrhářem Windows Form
    'Můžete ji upravit pomocí Návrháře Windows Form.  
    'Neupravujte ji v editoru zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Delete")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Karta")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Picture")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim PopupMenuTool379 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Delete")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Deletevyber")
        Dim PopupMenuTool380 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Karta")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Produkt")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Podprodukt")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skladkarta")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skladpodkarta")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CROSS")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Picture")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Produkt")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Podprodukt")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skladkarta")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skladpodkarta")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CROSS")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Deletevyber")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.mn_Kosik = New System.Windows.Forms.ContextMenu
        Me.mn_Produkt = New System.Windows.Forms.MenuItem
        Me.mn_Podprodukt = New System.Windows.Forms.MenuItem
        Me.mn_SkladKarta = New System.Windows.Forms.MenuItem
        Me.mn_SkladPodkarta = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mn_Obrazek = New System.Windows.Forms.MenuItem
        Me.mn_cross = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mn_Delete = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mn_Nezpracovane = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mn_Aktualizovat = New System.Windows.Forms.MenuItem
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.AxFindBar1 = New Core.AXFindBar
        Me.AxGridInfo1 = New Core.AXGridInfo
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.Grd.ContextMenu = Me.mn_Kosik
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Appearance23.BackColor = System.Drawing.Color.White
        Appearance23.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Appearance = Appearance23
        UltraGridBand1.ColHeaderLines = 2
        UltraGridBand1.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Both
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.Both
        Me.Grd.DisplayLayout.Override.AllowRowLayoutColMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.AllowMove
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Both
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.Both
        Me.Grd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dashed
        Me.Grd.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.Grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grd.DisplayLayout.Override.CellPadding = 0
        Me.Grd.DisplayLayout.Override.CellSpacing = 0
        Me.Grd.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.VisibleRows
        Appearance1.BackColor = System.Drawing.Color.Gainsboro
        Appearance1.BorderColor = System.Drawing.Color.Gainsboro
        Appearance1.BorderColor2 = System.Drawing.Color.Transparent
        Appearance1.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.ItalicAsString = "False"
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.HeaderAppearance = Appearance1
        Me.Grd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        Appearance2.BackColor = System.Drawing.Color.Azure
        Appearance2.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance2.BackColorAlpha = Infragistics.Win.Alpha.Opaque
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
        Me.Grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance5.BackColor = System.Drawing.Color.LightCyan
        Appearance5.BackColor2 = System.Drawing.Color.LightBlue
        Appearance5.BackColorAlpha = Infragistics.Win.Alpha.Transparent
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
        Me.Grd.Size = New System.Drawing.Size(924, 352)
        Me.Grd.TabIndex = 204
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        '
        'mn_Kosik
        '
        Me.mn_Kosik.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mn_Produkt, Me.mn_Podprodukt, Me.mn_SkladKarta, Me.mn_SkladPodkarta, Me.MenuItem1, Me.mn_Obrazek, Me.mn_cross, Me.MenuItem4, Me.mn_Delete, Me.MenuItem2, Me.mn_Nezpracovane, Me.MenuItem3, Me.mn_Aktualizovat})
        '
        'mn_Produkt
        '
        Me.mn_Produkt.Index = 0
        Me.mn_Produkt.Text = "Produktová karta"
        '
        'mn_Podprodukt
        '
        Me.mn_Podprodukt.Index = 1
        Me.mn_Podprodukt.Text = "Produktová podkarta"
        '
        'mn_SkladKarta
        '
        Me.mn_SkladKarta.Index = 2
        Me.mn_SkladKarta.Text = "Skladová karta"
        '
        'mn_SkladPodkarta
        '
        Me.mn_SkladPodkarta.Index = 3
        Me.mn_SkladPodkarta.Text = "Skladová podkarta"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 4
        Me.MenuItem1.Text = "-"
        '
        'mn_Obrazek
        '
        Me.mn_Obrazek.Index = 5
        Me.mn_Obrazek.Text = "Obrázek"
        '
        'mn_cross
        '
        Me.mn_cross.Index = 6
        Me.mn_cross.Text = "CROSS karta"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 7
        Me.MenuItem4.Text = "-"
        '
        'mn_Delete
        '
        Me.mn_Delete.Index = 8
        Me.mn_Delete.Text = "Odstranit výběr"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 9
        Me.MenuItem2.Text = "-"
        '
        'mn_Nezpracovane
        '
        Me.mn_Nezpracovane.Index = 10
        Me.mn_Nezpracovane.Text = "Přehled nezpracovaných košíků"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 11
        Me.MenuItem3.Text = "-"
        '
        'mn_Aktualizovat
        '
        Me.mn_Aktualizovat.Index = 12
        Me.mn_Aktualizovat.Text = "Aktualizovat"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.LockToolbars = True
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar2.DockedRow = 0
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool3, PopupMenuTool1, ButtonTool1, ButtonTool20})
        UltraToolbar2.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupMenuTool379.SharedProps.Caption = "Odstranit"
        PopupMenuTool379.SharedProps.Tag = "<LS:264#>"
        PopupMenuTool379.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool22})
        PopupMenuTool380.SharedProps.Caption = "Otevřít kartu"
        PopupMenuTool380.SharedProps.Tag = "<LS:265#>"
        PopupMenuTool380.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool4, ButtonTool6, ButtonTool7, ButtonTool23})
        ButtonTool5.SharedProps.Caption = "Obrázek"
        ButtonTool5.SharedProps.Tag = "<LS:266#>"
        ButtonTool12.SharedProps.Caption = "Produktová karta"
        ButtonTool12.SharedProps.Tag = "<LS:267#>"
        ButtonTool14.SharedProps.Caption = "Podproduktová karta"
        ButtonTool14.SharedProps.Tag = "<LS:268#>"
        ButtonTool16.SharedProps.Caption = "Skladová karta"
        ButtonTool16.SharedProps.Tag = "<LS:269#>"
        ButtonTool17.SharedProps.Caption = "Skladová podkarta"
        ButtonTool17.SharedProps.Tag = "<LS:270#>"
        ButtonTool24.SharedProps.Caption = "CROSS karta"
        ButtonTool24.SharedProps.Tag = "<LS:271#>"
        ButtonTool21.SharedProps.Caption = "Odstranit vybrané položky"
        ButtonTool21.SharedProps.Tag = "<LS:272#>"
        ButtonTool19.SharedProps.Caption = "Export"
        ButtonTool19.SharedProps.Tag = "<LS:273#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool379, PopupMenuTool380, ButtonTool5, ButtonTool12, ButtonTool14, ButtonTool16, ButtonTool17, ButtonTool24, ButtonTool21, ButtonTool19})
        '
        '_AX_Manager_Kosik_Toolbars_Dock_Area_Left
        '
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Left.Name = "_AX_Manager_Kosik_Toolbars_Dock_Area_Left"
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 396)
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AX_Manager_Kosik_Toolbars_Dock_Area_Right
        '
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(924, 0)
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Right.Name = "_AX_Manager_Kosik_Toolbars_Dock_Area_Right"
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 396)
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AX_Manager_Kosik_Toolbars_Dock_Area_Top
        '
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Top.Name = "_AX_Manager_Kosik_Toolbars_Dock_Area_Top"
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(924, 0)
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AX_Manager_Kosik_Toolbars_Dock_Area_Bottom
        '
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 396)
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Bottom.Name = "_AX_Manager_Kosik_Toolbars_Dock_Area_Bottom"
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(924, 28)
        Me._AX_Manager_Kosik_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'AxFindBar1
        '
        Me.AxFindBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.AxFindBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxFindBar1.DockControl = Nothing
        Me.AxFindBar1.FilterDate = True
        Me.AxFindBar1.FilterDateCheckVisible = True
        Me.AxFindBar1.FilterDateFrom = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateTo = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateVisible = True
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
        Me.AxFindBar1.Size = New System.Drawing.Size(924, 26)
        Me.AxFindBar1.SwitchDateButtonVisible = False
        Me.AxFindBar1.TabIndex = 270
        Me.AxFindBar1.TOPValue = Core.AXFindBar.TopSelectEnum.TOP5000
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
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Nothing
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 378)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.AxGridInfo1.Size = New System.Drawing.Size(924, 18)
        Me.AxGridInfo1.TabIndex = 275
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = True
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'AX_Manager_Kosik_Prehled
        '
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.AxGridInfo1)
        Me.Controls.Add(Me.AxFindBar1)
        Me.Controls.Add(Me._AX_Manager_Kosik_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._AX_Manager_Kosik_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._AX_Manager_Kosik_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._AX_Manager_Kosik_Toolbars_Dock_Area_Bottom)
        Me.Name = "AX_Manager_Kosik_Prehled"
        Me.Size = New System.Drawing.Size(924, 424)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
