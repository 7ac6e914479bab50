Partial Class ctlSublistProdukty
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _AX_DF_Nazvy_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_DF_Nazvy_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_DF_Nazvy_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents CtlVzhled1 As Core.ctlVzhled
    Friend WithEvents _AX_DF_Nazvy_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlSublistProdukty))
        Dim Tools As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim Vzhled As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Vzhled")
        Dim mnPopUp As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim Nastroje As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
        Dim Add As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Edit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Delete As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Vazby As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Vazby")
        Dim Archiv As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Archiv", "")
        Dim Export As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim lbl As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lbl")
        Dim Aktualizovat As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Add1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Edit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Delete1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Export1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim mnPopUp1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EditSupplierCode")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Poradi As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Poradi")
        Dim Karta As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Karta")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SkladKarta")
        Dim Export2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Aktualizovat1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Aktualizovat2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Karta1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Karta")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Poradi1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Poradi")
        Dim IndivSeting As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("IndivSeting", "")
        Dim MoveTop As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveTop")
        Dim MoveUp As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveUp")
        Dim MoveDown As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveDown")
        Dim MoveEnd As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveEnd")
        Dim MoveUp1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveUp")
        Dim MoveDown1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveDown")
        Dim MoveTop1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveTop")
        Dim MoveEnd1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveEnd")
        Dim IndivSeting1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("IndivSeting", "")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SkladKarta")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Vazby1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Vazby")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Karta2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Karta")
        Dim SkladKarta As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SkladKarta")
        Dim lbl1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lbl")
        Dim Vzhled1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Vzhled")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EditSupplierCode")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Archiv1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Archiv", "")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Nastroje1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
        Dim MoveToOtherCard As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveToOtherCard")
        Dim MoveToOtherCard1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveToOtherCard")
        Dim _Default_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Grd = New Core.IxleZaGrid
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.CtlVzhled1 = New Core.ctlVzhled
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.ApprovingAutoCheck = False
        Me.Grd.ApprovingFieldDocument = ""
        Me.Grd.ApprovingFieldIndicator = ""
        Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd.AutoClipboard = True
        Me.Grd.AutoTranslate = True
        Me.Grd.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mnPopUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultClipboardColumn = ""
        Me.Grd.DefaultPageSize = 10000
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.Grd.InfoPanelForeColor = System.Drawing.Color.DimGray
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 76)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = CType(1, Core.IxleZaGrid.ProgressIndicatorType)
        Me.Grd.RowIndicatorCondition_Black = -1
        Me.Grd.RowIndicatorCondition_Blue = -1
        Me.Grd.RowIndicatorCondition_BlueDark = -1
        Me.Grd.RowIndicatorCondition_BlueLight = -1
        Me.Grd.RowIndicatorCondition_Gray = -1
        Me.Grd.RowIndicatorCondition_GrayDark = -1
        Me.Grd.RowIndicatorCondition_GrayLight = -1
        Me.Grd.RowIndicatorCondition_Green = -1
        Me.Grd.RowIndicatorCondition_GreenLight = -1
        Me.Grd.RowIndicatorCondition_Red = -1
        Me.Grd.RowIndicatorCondition_RedCrimson = -1
        Me.Grd.RowIndicatorCondition_RedDark = -1
        Me.Grd.RowIndicatorCondition_RedLight = -1
        Me.Grd.RowIndicatorCondition_White = -1
        Me.Grd.RowIndicatorCondition_Yelow = -1
        Me.Grd.RowIndicatorCondition_YelowDark = -1
        Me.Grd.RowIndicatorCondition_YelowLight = -1
        Me.Grd.RowIndicatorEnabled = False
        Me.Grd.RowIndicatorFieldData = ""
        Me.Grd.SetDataReadOnly = True
        Me.Grd.Size = New System.Drawing.Size(768, 291)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 238
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        '_AX_DF_Nazvy_Toolbars_Dock_Area_Top
        '
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top.Name = "_AX_DF_Nazvy_Toolbars_Dock_Area_Top"
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(768, 76)
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Vlastní nastavení")
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet1)
        Dim OptionSet2 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Podle dodavatele")
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet2)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Tools.DockedColumn = 0
        Tools.DockedRow = 0
        Vzhled.ControlName = "CtlVzhled1"
        Vzhled.InstanceProps.Width = 75
        mnPopUp.InstanceProps.IsFirstInGroup = True
        Add.InstanceProps.IsFirstInGroup = True
        Delete.InstanceProps.IsFirstInGroup = True
        Vazby.InstanceProps.IsFirstInGroup = True
        Archiv.InstanceProps.IsFirstInGroup = True
        Export.InstanceProps.IsFirstInGroup = True
        Tools.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Vzhled, mnPopUp, Nastroje, Add, Edit, Delete, Vazby, Archiv, Export, lbl, Aktualizovat})
        Tools.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Tools})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance11.Image = My.Resources.Resources._New
        Add1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        Add1.SharedPropsInternal.Caption = "Nová"
        Add1.SharedPropsInternal.Tag = "<LS:506#>"
        Appearance12.Image = My.Resources.Resources.Edit
        Edit1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        Edit1.SharedPropsInternal.Caption = "Otevřít"
        Edit1.SharedPropsInternal.Tag = "<LS:507#>"
        Appearance13.Image = My.Resources.Resources.close_16_a
        Delete1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        Delete1.SharedPropsInternal.Caption = "Odstranit"
        Delete1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Delete1.SharedPropsInternal.Tag = "<LS:508#>"
        Appearance14.Image = My.Resources.Resources.Save_Move_Up
        Export1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        Export1.SharedPropsInternal.Caption = "Export"
        Export1.SharedPropsInternal.Tag = "<LS:509#>"
        mnPopUp1.SharedPropsInternal.Caption = "Možnosti"
        mnPopUp1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool12.InstanceProps.IsFirstInGroup = True
        Poradi.InstanceProps.IsFirstInGroup = True
        Karta.InstanceProps.IsFirstInGroup = True
        Export2.InstanceProps.IsFirstInGroup = True
        Aktualizovat1.InstanceProps.IsFirstInGroup = True
        mnPopUp1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, Poradi, Karta, ButtonTool28, Export2, Aktualizovat1})
        Appearance17.Image = My.Resources.Resources.Refresh_16
        Aktualizovat2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        Aktualizovat2.SharedPropsInternal.Caption = "Aktualizovat"
        Aktualizovat2.SharedPropsInternal.Tag = "<LS:510#>"
        Appearance18.Image = My.Resources.Resources.Zastupce
        Karta1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
        Karta1.SharedPropsInternal.Caption = "Karta dodavatele"
        Karta1.SharedPropsInternal.Tag = "<LS:511#>"
        Poradi1.SharedPropsInternal.Caption = "Priorita prodeje"
        Poradi1.SharedPropsInternal.Tag = "<LS:512#>"
        IndivSeting.InstanceProps.IsFirstInGroup = True
        IndivSeting.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        MoveTop.InstanceProps.IsFirstInGroup = True
        Poradi1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {IndivSeting, MoveTop, MoveUp, MoveDown, MoveEnd})
        MoveUp1.SharedPropsInternal.Caption = "O místo nahoru"
        MoveUp1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlU
        MoveUp1.SharedPropsInternal.Tag = "<LS:513#>"
        MoveDown1.SharedPropsInternal.Caption = "O místo dolů"
        MoveDown1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        MoveDown1.SharedPropsInternal.Tag = "<LS:514#>"
        MoveTop1.SharedPropsInternal.Caption = "Na první místo"
        MoveTop1.SharedPropsInternal.Tag = "<LS:515#>"
        MoveEnd1.SharedPropsInternal.Caption = "Na poslední místo"
        MoveEnd1.SharedPropsInternal.Tag = "<LS:516#>"
        IndivSeting1.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        IndivSeting1.SharedPropsInternal.Caption = "Povolit individuální nastavení"
        IndivSeting1.SharedPropsInternal.Tag = "<LS:517#>"
        Appearance21.Image = My.Resources.Resources.Zastupce
        ButtonTool26.SharedPropsInternal.AppearancesSmall.Appearance = Appearance21
        ButtonTool26.SharedPropsInternal.Caption = "Skladová karta"
        ButtonTool26.SharedPropsInternal.Tag = "<LS:930#>"
        Appearance22.Image = My.Resources.Resources.Zastupce
        Vazby1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
        Vazby1.SharedPropsInternal.Caption = "Vazby"
        Vazby1.SharedPropsInternal.Tag = "<LS:931#>"
        Vazby1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Karta2, SkladKarta})
        lbl1.SharedPropsInternal.Spring = True
        Vzhled1.ControlName = "CtlVzhled1"
        Vzhled1.SharedPropsInternal.Width = 75
        Appearance4.Image = My.Resources.Resources.Pen_16
        ButtonTool27.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool27.SharedPropsInternal.Caption = "Upravit objedací číslo"
        Appearance2.Image = My.Resources.Resources.ChronoSync_161
        Archiv1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        Archiv1.SharedPropsInternal.Caption = "Archiv"
        Nastroje1.SharedPropsInternal.Caption = "Nástroje"
        Nastroje1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        Nastroje1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {MoveToOtherCard})
        MoveToOtherCard1.SharedPropsInternal.Caption = "Převést do jiné karty"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Add1, Edit1, Delete1, Export1, mnPopUp1, Aktualizovat2, Karta1, Poradi1, MoveUp1, MoveDown1, MoveTop1, MoveEnd1, IndivSeting1, ButtonTool26, Vazby1, lbl1, Vzhled1, ButtonTool27, Archiv1, Nastroje1, MoveToOtherCard1})
        '
        '_AX_DF_Nazvy_Toolbars_Dock_Area_Bottom
        '
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 367)
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom.Name = "_AX_DF_Nazvy_Toolbars_Dock_Area_Bottom"
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(768, 0)
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AX_DF_Nazvy_Toolbars_Dock_Area_Left
        '
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 76)
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left.Name = "_AX_DF_Nazvy_Toolbars_Dock_Area_Left"
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 291)
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AX_DF_Nazvy_Toolbars_Dock_Area_Right
        '
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(768, 76)
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right.Name = "_AX_DF_Nazvy_Toolbars_Dock_Area_Right"
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 291)
        Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'CtlVzhled1
        '
        _Default_Appearance.BackColor = System.Drawing.Color.Transparent
        _Default_Appearance.BackColor2 = System.Drawing.Color.Transparent
        _Default_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        _Default_Appearance.BorderColor = System.Drawing.Color.Transparent
        _Default_Appearance.Cursor = System.Windows.Forms.Cursors.Hand
        _Default_Appearance.FontData.SizeInPoints = 8.0!
        _Default_Appearance.Image = resources.GetObject("Appearance1.Image")
        _Default_Appearance.ImageHAlign = Infragistics.Win.HAlign.Left
        _Default_Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        _Default_Appearance.TextHAlignAsString = "Center"
        _Default_Appearance.TextVAlignAsString = "Middle"
        Me.CtlVzhled1.Appearance = _Default_Appearance
        Me.CtlVzhled1.BackColor = System.Drawing.Color.Transparent
        Me.CtlVzhled1.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.CtlVzhled1.Grid = Nothing
        Me.CtlVzhled1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.CtlVzhled1.HiddenColumns = ""
        Me.CtlVzhled1.Location = New System.Drawing.Point(102, 149)
        Me.CtlVzhled1.Name = "CtlVzhled1"
        Me.CtlVzhled1.Size = New System.Drawing.Size(75, 22)
        Me.CtlVzhled1.TabIndex = 250
        '
        'ctlSublistProdukty
        '
        Me.Controls.Add(Me.CtlVzhled1)
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top)
        Me.Name = "ctlSublistProdukty"
        Me.Size = New System.Drawing.Size(768, 367)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
