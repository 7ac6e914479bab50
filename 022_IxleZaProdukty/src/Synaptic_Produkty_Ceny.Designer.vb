Partial Public Class Synaptic_Produkty_Ceny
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Synaptic_Produkty_Ceny))
        Dim Grd_Pager_PagingInfo As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("B")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("F")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools1")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Recount")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClearAll")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MakePult")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MakePult")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClearAll")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14_I As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Grd = New Core.IxleZaGrid()
        Me.UltraLabel5456 = New Ixleza.Controls.ILabel()
        Me.cboRegionlaniCenik = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Synaptic_Produkty_Ceny_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.CtlPriceLocker1 = New IxleZa.Produkty.ctlPriceLocker()
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.ChkIndicCenyExtra = New Ixleza.Controls.ISwitch()
        Me.btnDetails = New Ixleza.Controls.NButton(Me.components)
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ILabel28899 = New Ixleza.Controls.ILabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblCena_Skladova_Mena = New Ixleza.Controls.ILabel()
        Me.Lbl5559989 = New Ixleza.Controls.ILabel()
        Me.UltraLabel14556 = New Ixleza.Controls.ILabel()
        Me.nmPevnyNakup_Mena = New Ixleza.Controls.ILabel()
        Me.nmPevnyNakup = New Ixleza.Controls.INumericEditor()
        Me.lblCena_Skladova = New Ixleza.Controls.ILabel()
        Me.lblCena_PosledniNakup = New Ixleza.Controls.ILabel()
        Me.lblCena_Cenik_Mena = New Ixleza.Controls.ILabel()
        Me.UltraLabel1249669456 = New Ixleza.Controls.ILabel()
        Me.lblCena_PosledniNakup_Mena = New Ixleza.Controls.ILabel()
        Me.lblCena_Cenik = New Ixleza.Controls.ILabel()
        Me.UltraLabel164566 = New Ixleza.Controls.ILabel()
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel()
        Me.chkZakazatSlevy = New Ixleza.Controls.ISwitch()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRegionlaniCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Synaptic_Produkty_Ceny_Fill_Panel.SuspendLayout()
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel.ClientArea.SuspendLayout()
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.ChkIndicCenyExtra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPevnyNakup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZakazatSlevy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.ApprovingAutoCheck = False
        Me.Grd.ApprovingFieldDocument = ""
        Me.Grd.ApprovingFieldIndicator = ""
        Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd.AutoTranslate = True
        Me.Grd.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mnPopUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultPageSize = 10000
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        Grd_Pager_PagingInfo.ColumnForCount = "ID"
        Grd_Pager_PagingInfo.ColumnSortOver = "Kod_Zbozi"
        Grd_Pager_PagingInfo.CurrentPageIndex = 1
        Grd_Pager_PagingInfo.PageSize = 10000
        Grd_Pager_PagingInfo.Rows = 0
        Me.Grd.Pager = Grd_Pager_PagingInfo
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.FullGrid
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
        Me.Grd.Size = New System.Drawing.Size(965, 249)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 239
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        'UltraLabel5456
        '
        Me.UltraLabel5456.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel5456.Appearance = Appearance4
        Me.UltraLabel5456.AutoTranslate = True
        Me.UltraLabel5456.Location = New System.Drawing.Point(685, 12)
        Me.UltraLabel5456.Name = "UltraLabel5456"
        Me.UltraLabel5456.Size = New System.Drawing.Size(63, 19)
        Me.UltraLabel5456.TabIndex = 360
        Me.UltraLabel5456.Tag = ""
        Me.UltraLabel5456.Text = "Region:"
        '
        'cboRegionlaniCenik
        '
        Me.cboRegionlaniCenik.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.cboRegionlaniCenik.Appearance = Appearance1
        Me.cboRegionlaniCenik.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.Image = Global.IxleZa.Produkty.My.Resources.Resources.GoLeft_16
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton3.Appearance = Appearance2
        EditorButton3.Key = "B"
        Appearance3.Image = Global.IxleZa.Produkty.My.Resources.Resources.GoRight_16
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton4.Appearance = Appearance3
        EditorButton4.Key = "F"
        Me.cboRegionlaniCenik.ButtonsLeft.Add(EditorButton3)
        Me.cboRegionlaniCenik.ButtonsLeft.Add(EditorButton4)
        Me.cboRegionlaniCenik.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboRegionlaniCenik.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRegionlaniCenik.Location = New System.Drawing.Point(754, 12)
        Me.cboRegionlaniCenik.Name = "cboRegionlaniCenik"
        Me.cboRegionlaniCenik.Size = New System.Drawing.Size(199, 19)
        Me.cboRegionlaniCenik.TabIndex = 359
        '
        'Synaptic_Produkty_Ceny_Fill_Panel
        '
        Me.Synaptic_Produkty_Ceny_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Controls.Add(Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel)
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Controls.Add(Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left)
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Controls.Add(Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right)
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Controls.Add(Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom)
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Controls.Add(Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top)
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Location = New System.Drawing.Point(0, 109)
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Name = "Synaptic_Produkty_Ceny_Fill_Panel"
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Size = New System.Drawing.Size(965, 307)
        Me.Synaptic_Produkty_Ceny_Fill_Panel.TabIndex = 0
        '
        'Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel
        '
        '
        'Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel.ClientArea
        '
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel.ClientArea.Controls.Add(Me.Grd)
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel.ClientArea.Controls.Add(Me.CtlPriceLocker1)
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel.Location = New System.Drawing.Point(0, 28)
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel.Name = "Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel"
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel.Size = New System.Drawing.Size(965, 279)
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel.TabIndex = 0
        '
        'CtlPriceLocker1
        '
        Me.CtlPriceLocker1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CtlPriceLocker1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CtlPriceLocker1.Location = New System.Drawing.Point(0, 249)
        Me.CtlPriceLocker1.Name = "CtlPriceLocker1"
        Me.CtlPriceLocker1.Size = New System.Drawing.Size(965, 30)
        Me.CtlPriceLocker1.TabIndex = 248
        '
        '_Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left
        '
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left.Name = "_Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left"
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 279)
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Synaptic_Produkty_Ceny_Fill_Panel
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        ButtonTool11.InstanceProps.IsFirstInGroup = True
        ButtonTool14.InstanceProps.IsFirstInGroup = True
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool2, ButtonTool11, ButtonTool14, ButtonTool15, LabelTool2, ButtonTool10})
        UltraToolbar2.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar2.Text = "Tools1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.BorderStyleDocked = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.Image = Global.IxleZa.Produkty.My.Resources.Resources.Edit
        ButtonTool12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool12.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool12.SharedPropsInternal.Tag = "<LS:357#>"
        Appearance9.Image = Global.IxleZa.Produkty.My.Resources.Resources.close_16_a
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool13.SharedPropsInternal.Caption = "Zrušit nastavení hladiny (odstranit slevu)"
        ButtonTool13.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnly
        ButtonTool13.SharedPropsInternal.Tag = "<LS:358#>"
        Appearance5.Image = Global.IxleZa.Produkty.My.Resources.Resources.Wizard
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool6.SharedPropsInternal.Caption = "Navrhnout prodejní ceny"
        ButtonTool6.SharedPropsInternal.Tag = "<LS:359#>"
        Appearance6.Image = Global.IxleZa.Produkty.My.Resources.Resources.Save_Move_Up
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool7.SharedPropsInternal.Caption = "Export"
        ButtonTool7.SharedPropsInternal.Tag = "<LS:360#>"
        Appearance7.Image = Global.IxleZa.Produkty.My.Resources.Resources.Refresh_16
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool8.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool8.SharedPropsInternal.Tag = "<LS:361#>"
        PopupMenuTool3.SharedPropsInternal.Caption = "Možnosti"
        PopupMenuTool3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnly
        ButtonTool19.InstanceProps.IsFirstInGroup = True
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool9.InstanceProps.IsFirstInGroup = True
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool18, ButtonTool19, ButtonTool16, ButtonTool1, ButtonTool9, ButtonTool5})
        Appearance8.Image = Global.IxleZa.Produkty.My.Resources.Resources.Wizard
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool4.SharedPropsInternal.Caption = "Navrhnout pultovou cenu"
        ButtonTool4.SharedPropsInternal.Tag = "<LS:362#>"
        LabelTool1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        LabelTool1.SharedPropsInternal.Spring = True
        Appearance10.Image = Global.IxleZa.Produkty.My.Resources.Resources.close_16_a
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        ButtonTool2.SharedPropsInternal.Caption = "Zrušit nastavení všech hladin"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool12, ButtonTool13, ButtonTool6, ButtonTool7, ButtonTool8, PopupMenuTool3, ButtonTool4, LabelTool1, ButtonTool2})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right
        '
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(965, 28)
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right.Name = "_Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right"
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 279)
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom
        '
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 307)
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom.Name = "_Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom"
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(965, 0)
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top
        '
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top.Name = "_Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top"
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(965, 28)
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel7.Controls.Add(Me.chkZakazatSlevy)
        Me.Panel7.Controls.Add(Me.Panel6)
        Me.Panel7.Controls.Add(Me.ChkIndicCenyExtra)
        Me.Panel7.Controls.Add(Me.UltraLabel5456)
        Me.Panel7.Controls.Add(Me.btnDetails)
        Me.Panel7.Controls.Add(Me.Panel8)
        Me.Panel7.Controls.Add(Me.cboRegionlaniCenik)
        Me.Panel7.Controls.Add(Me.Panel3)
        Me.Panel7.Controls.Add(Me.Panel4)
        Me.Panel7.Controls.Add(Me.ILabel28899)
        Me.Panel7.Controls.Add(Me.Panel5)
        Me.Panel7.Controls.Add(Me.lblCena_Skladova_Mena)
        Me.Panel7.Controls.Add(Me.Lbl5559989)
        Me.Panel7.Controls.Add(Me.UltraLabel14556)
        Me.Panel7.Controls.Add(Me.nmPevnyNakup_Mena)
        Me.Panel7.Controls.Add(Me.nmPevnyNakup)
        Me.Panel7.Controls.Add(Me.lblCena_Skladova)
        Me.Panel7.Controls.Add(Me.lblCena_PosledniNakup)
        Me.Panel7.Controls.Add(Me.lblCena_Cenik_Mena)
        Me.Panel7.Controls.Add(Me.UltraLabel1249669456)
        Me.Panel7.Controls.Add(Me.lblCena_PosledniNakup_Mena)
        Me.Panel7.Controls.Add(Me.lblCena_Cenik)
        Me.Panel7.Controls.Add(Me.UltraLabel164566)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(965, 79)
        Me.Panel7.TabIndex = 250
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Silver
        Me.Panel6.Location = New System.Drawing.Point(669, 13)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1, 40)
        Me.Panel6.TabIndex = 361
        '
        'ChkIndicCenyExtra
        '
        Me.ChkIndicCenyExtra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.BorderColor = System.Drawing.Color.Transparent
        Appearance12.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.ChkIndicCenyExtra.Appearance = Appearance12
        Me.ChkIndicCenyExtra.BackColor = System.Drawing.Color.Transparent
        Me.ChkIndicCenyExtra.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkIndicCenyExtra.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.BorderColor = System.Drawing.Color.Transparent
        Appearance13.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.ChkIndicCenyExtra.CheckedAppearance = Appearance13
        Me.ChkIndicCenyExtra.Location = New System.Drawing.Point(754, 33)
        Me.ChkIndicCenyExtra.Name = "ChkIndicCenyExtra"
        Me.ChkIndicCenyExtra.Size = New System.Drawing.Size(199, 22)
        Me.ChkIndicCenyExtra.Style = Infragistics.Win.EditCheckStyle.Check
        Me.ChkIndicCenyExtra.TabIndex = 360
        Me.ChkIndicCenyExtra.Text = "Vlastní ceny (nepřejímat)"
        Me.ChkIndicCenyExtra.UseAppStyling = False
        Me.ChkIndicCenyExtra.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnDetails
        '
        Appearance11.BackColor = System.Drawing.Color.LightGray
        Appearance11.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance11.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance11.BorderColor = System.Drawing.Color.DarkGray
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.Image = Global.IxleZa.Produkty.My.Resources.Resources.chart__2_
        Appearance11.TextHAlignAsString = "Center"
        Appearance11.TextVAlignAsString = "Middle"
        Me.btnDetails.Appearance = Appearance11
        Me.btnDetails.AutoTranslate = True
        Me.btnDetails.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnDetails.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnDetails.Checked = False
        Appearance14_I.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance14_I.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance14_I.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14_I.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance14_I.ForeColor = System.Drawing.Color.White
        Me.btnDetails.HotTrackAppearance = Appearance14_I
        Me.btnDetails.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnDetails.Location = New System.Drawing.Point(0, 11)
        Me.btnDetails.Name = "btnDetails"
        Me.btnDetails.Size = New System.Drawing.Size(28, 40)
        Me.btnDetails.TabIndex = 7
        Me.btnDetails.Text = "Otevřít"
        Me.btnDetails.UseAppStyling = False
        Me.btnDetails.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnDetails.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnDetails.Visible = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Silver
        Me.Panel8.Location = New System.Drawing.Point(251, 13)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1, 40)
        Me.Panel8.TabIndex = 352
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Location = New System.Drawing.Point(391, 13)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1, 40)
        Me.Panel3.TabIndex = 351
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Location = New System.Drawing.Point(531, 13)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1, 40)
        Me.Panel4.TabIndex = 350
        '
        'ILabel28899
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.BorderColor = System.Drawing.Color.Transparent
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance16.TextVAlignAsString = "Middle"
        Me.ILabel28899.Appearance = Appearance16
        Me.ILabel28899.AutoTranslate = True
        Me.ILabel28899.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel28899.Location = New System.Drawing.Point(12, 34)
        Me.ILabel28899.Name = "ILabel28899"
        Me.ILabel28899.Size = New System.Drawing.Size(102, 19)
        Me.ILabel28899.TabIndex = 349
        Me.ILabel28899.Tag = ""
        Me.ILabel28899.Text = "Nákupní cena:"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Silver
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 78)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(965, 1)
        Me.Panel5.TabIndex = 348
        '
        'lblCena_Skladova_Mena
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.BorderColor = System.Drawing.Color.Transparent
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblCena_Skladova_Mena.Appearance = Appearance17
        Me.lblCena_Skladova_Mena.AutoTranslate = False
        Me.lblCena_Skladova_Mena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCena_Skladova_Mena.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCena_Skladova_Mena.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCena_Skladova_Mena.Location = New System.Drawing.Point(499, 33)
        Me.lblCena_Skladova_Mena.Name = "lblCena_Skladova_Mena"
        Me.lblCena_Skladova_Mena.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCena_Skladova_Mena.Size = New System.Drawing.Size(31, 20)
        Me.lblCena_Skladova_Mena.TabIndex = 346
        Me.lblCena_Skladova_Mena.Text = "---"
        '
        'Lbl5559989
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.BorderColor = System.Drawing.Color.Transparent
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance18.TextVAlignAsString = "Middle"
        Me.Lbl5559989.Appearance = Appearance18
        Me.Lbl5559989.AutoTranslate = True
        Me.Lbl5559989.BackColorInternal = System.Drawing.Color.Transparent
        Me.Lbl5559989.Location = New System.Drawing.Point(120, 13)
        Me.Lbl5559989.Name = "Lbl5559989"
        Me.Lbl5559989.Size = New System.Drawing.Size(111, 18)
        Me.Lbl5559989.TabIndex = 341
        Me.Lbl5559989.Tag = ""
        Me.Lbl5559989.Text = "Aktuální"
        '
        'UltraLabel14556
        '
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Appearance19.BorderColor = System.Drawing.Color.Transparent
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel14556.Appearance = Appearance19
        Me.UltraLabel14556.AutoTranslate = True
        Me.UltraLabel14556.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14556.Location = New System.Drawing.Point(402, 13)
        Me.UltraLabel14556.Name = "UltraLabel14556"
        Me.UltraLabel14556.Size = New System.Drawing.Size(91, 18)
        Me.UltraLabel14556.TabIndex = 344
        Me.UltraLabel14556.Tag = ""
        Me.UltraLabel14556.Text = "Skladová"
        '
        'nmPevnyNakup_Mena
        '
        Appearance20.TextHAlignAsString = "Left"
        Appearance20.TextVAlignAsString = "Middle"
        Me.nmPevnyNakup_Mena.Appearance = Appearance20
        Me.nmPevnyNakup_Mena.AutoTranslate = False
        Me.nmPevnyNakup_Mena.BackColorInternal = System.Drawing.Color.Transparent
        Me.nmPevnyNakup_Mena.Cursor = System.Windows.Forms.Cursors.Default
        Me.nmPevnyNakup_Mena.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nmPevnyNakup_Mena.Location = New System.Drawing.Point(218, 34)
        Me.nmPevnyNakup_Mena.Name = "nmPevnyNakup_Mena"
        Me.nmPevnyNakup_Mena.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nmPevnyNakup_Mena.Size = New System.Drawing.Size(31, 19)
        Me.nmPevnyNakup_Mena.TabIndex = 337
        Me.nmPevnyNakup_Mena.Text = "---"
        '
        'nmPevnyNakup
        '
        Me.nmPevnyNakup.AcceptNegative = False
        Me.nmPevnyNakup.AccessibleName = "Editors"
        Me.nmPevnyNakup.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmPevnyNakup.FormatString = "## ### ##0.000"
        Me.nmPevnyNakup.IsCurrencyEditor = False
        Me.nmPevnyNakup.Location = New System.Drawing.Point(120, 34)
        Me.nmPevnyNakup.MaskInput = "-nnnnnnnn.nnn"
        Me.nmPevnyNakup.Name = "nmPevnyNakup"
        Me.nmPevnyNakup.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmPevnyNakup.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPevnyNakup.Size = New System.Drawing.Size(96, 19)
        Me.nmPevnyNakup.TabIndex = 338
        Me.nmPevnyNakup.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblCena_Skladova
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.BorderColor = System.Drawing.Color.Transparent
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.FontData.Name = "Tahoma"
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblCena_Skladova.Appearance = Appearance21
        Me.lblCena_Skladova.AutoTranslate = False
        Me.lblCena_Skladova.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCena_Skladova.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCena_Skladova.Location = New System.Drawing.Point(402, 33)
        Me.lblCena_Skladova.Name = "lblCena_Skladova"
        Me.lblCena_Skladova.Size = New System.Drawing.Size(91, 20)
        Me.lblCena_Skladova.TabIndex = 345
        Me.lblCena_Skladova.Tag = ""
        Me.lblCena_Skladova.Text = "0 000 000.00"
        '
        'lblCena_PosledniNakup
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.BorderColor = System.Drawing.Color.Transparent
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.FontData.Name = "Tahoma"
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblCena_PosledniNakup.Appearance = Appearance22
        Me.lblCena_PosledniNakup.AutoTranslate = False
        Me.lblCena_PosledniNakup.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCena_PosledniNakup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCena_PosledniNakup.Location = New System.Drawing.Point(262, 34)
        Me.lblCena_PosledniNakup.Name = "lblCena_PosledniNakup"
        Me.lblCena_PosledniNakup.Size = New System.Drawing.Size(91, 19)
        Me.lblCena_PosledniNakup.TabIndex = 336
        Me.lblCena_PosledniNakup.Tag = ""
        Me.lblCena_PosledniNakup.Text = "0 000 000.00"
        '
        'lblCena_Cenik_Mena
        '
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Appearance23.BorderColor = System.Drawing.Color.Transparent
        Appearance23.TextHAlignAsString = "Left"
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblCena_Cenik_Mena.Appearance = Appearance23
        Me.lblCena_Cenik_Mena.AutoTranslate = False
        Me.lblCena_Cenik_Mena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCena_Cenik_Mena.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCena_Cenik_Mena.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCena_Cenik_Mena.Location = New System.Drawing.Point(639, 33)
        Me.lblCena_Cenik_Mena.Name = "lblCena_Cenik_Mena"
        Me.lblCena_Cenik_Mena.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCena_Cenik_Mena.Size = New System.Drawing.Size(31, 20)
        Me.lblCena_Cenik_Mena.TabIndex = 343
        Me.lblCena_Cenik_Mena.Text = "---"
        '
        'UltraLabel1249669456
        '
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Appearance24.BorderColor = System.Drawing.Color.Transparent
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel1249669456.Appearance = Appearance24
        Me.UltraLabel1249669456.AutoTranslate = True
        Me.UltraLabel1249669456.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1249669456.Location = New System.Drawing.Point(262, 13)
        Me.UltraLabel1249669456.Name = "UltraLabel1249669456"
        Me.UltraLabel1249669456.Size = New System.Drawing.Size(91, 18)
        Me.UltraLabel1249669456.TabIndex = 335
        Me.UltraLabel1249669456.Tag = ""
        Me.UltraLabel1249669456.Text = "Poslední"
        '
        'lblCena_PosledniNakup_Mena
        '
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Appearance25.BorderColor = System.Drawing.Color.Transparent
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblCena_PosledniNakup_Mena.Appearance = Appearance25
        Me.lblCena_PosledniNakup_Mena.AutoTranslate = False
        Me.lblCena_PosledniNakup_Mena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCena_PosledniNakup_Mena.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCena_PosledniNakup_Mena.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCena_PosledniNakup_Mena.Location = New System.Drawing.Point(360, 34)
        Me.lblCena_PosledniNakup_Mena.Name = "lblCena_PosledniNakup_Mena"
        Me.lblCena_PosledniNakup_Mena.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCena_PosledniNakup_Mena.Size = New System.Drawing.Size(31, 19)
        Me.lblCena_PosledniNakup_Mena.TabIndex = 342
        Me.lblCena_PosledniNakup_Mena.Text = "---"
        '
        'lblCena_Cenik
        '
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Appearance26.BorderColor = System.Drawing.Color.Transparent
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.FontData.Name = "Tahoma"
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblCena_Cenik.Appearance = Appearance26
        Me.lblCena_Cenik.AutoTranslate = False
        Me.lblCena_Cenik.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCena_Cenik.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCena_Cenik.Location = New System.Drawing.Point(542, 33)
        Me.lblCena_Cenik.Name = "lblCena_Cenik"
        Me.lblCena_Cenik.Size = New System.Drawing.Size(91, 20)
        Me.lblCena_Cenik.TabIndex = 340
        Me.lblCena_Cenik.Text = "0 000 000.00"
        '
        'UltraLabel164566
        '
        Appearance27.BackColor = System.Drawing.Color.Transparent
        Appearance27.BorderColor = System.Drawing.Color.Transparent
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextVAlignAsString = "Middle"
        Me.UltraLabel164566.Appearance = Appearance27
        Me.UltraLabel164566.AutoTranslate = True
        Me.UltraLabel164566.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel164566.Location = New System.Drawing.Point(542, 13)
        Me.UltraLabel164566.Name = "UltraLabel164566"
        Me.UltraLabel164566.Size = New System.Drawing.Size(91, 18)
        Me.UltraLabel164566.TabIndex = 339
        Me.UltraLabel164566.Text = "V ceníku"
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 79)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(965, 30)
        Me.IxlezaInfoPanel1.TabIndex = 251
        Me.IxlezaInfoPanel1.Visible = False
        '
        'chkZakazatSlevy
        '
        Me.chkZakazatSlevy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.BackColor = System.Drawing.Color.Transparent
        Appearance28.BorderColor = System.Drawing.Color.Transparent
        Appearance28.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance28.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkZakazatSlevy.Appearance = Appearance28
        Me.chkZakazatSlevy.BackColor = System.Drawing.Color.Transparent
        Me.chkZakazatSlevy.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkZakazatSlevy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.BorderColor = System.Drawing.Color.Transparent
        Appearance15.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkZakazatSlevy.CheckedAppearance = Appearance15
        Me.chkZakazatSlevy.Location = New System.Drawing.Point(754, 54)
        Me.chkZakazatSlevy.Name = "chkZakazatSlevy"
        Me.chkZakazatSlevy.Size = New System.Drawing.Size(199, 22)
        Me.chkZakazatSlevy.Style = Infragistics.Win.EditCheckStyle.Check
        Me.chkZakazatSlevy.TabIndex = 362
        Me.chkZakazatSlevy.Text = "Zakázat slevy"
        Me.chkZakazatSlevy.UseAppStyling = False
        Me.chkZakazatSlevy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Synaptic_Produkty_Ceny
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Synaptic_Produkty_Ceny_Fill_Panel)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Controls.Add(Me.Panel7)
        Me.Name = "Synaptic_Produkty_Ceny"
        Me.Size = New System.Drawing.Size(965, 416)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRegionlaniCenik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Synaptic_Produkty_Ceny_Fill_Panel.ResumeLayout(False)
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.ChkIndicCenyExtra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPevnyNakup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZakazatSlevy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents Synaptic_Produkty_Ceny_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents cboRegionlaniCenik As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel5456 As Ixleza.Controls.ILabel
    Friend WithEvents CtlPriceLocker1 As ctlPriceLocker
    Friend WithEvents Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents btnDetails As Ixleza.Controls.NButton
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ILabel28899 As Ixleza.Controls.ILabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Public WithEvents lblCena_Skladova_Mena As Ixleza.Controls.ILabel
    Friend WithEvents Lbl5559989 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel14556 As Ixleza.Controls.ILabel
    Public WithEvents nmPevnyNakup_Mena As Ixleza.Controls.ILabel
    Friend WithEvents nmPevnyNakup As Ixleza.Controls.INumericEditor
    Friend WithEvents lblCena_Skladova As Ixleza.Controls.ILabel
    Friend WithEvents lblCena_PosledniNakup As Ixleza.Controls.ILabel
    Public WithEvents lblCena_Cenik_Mena As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1249669456 As Ixleza.Controls.ILabel
    Public WithEvents lblCena_PosledniNakup_Mena As Ixleza.Controls.ILabel
    Friend WithEvents lblCena_Cenik As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel164566 As Ixleza.Controls.ILabel
    Friend WithEvents ChkIndicCenyExtra As Ixleza.Controls.ISwitch
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents chkZakazatSlevy As Ixleza.Controls.ISwitch
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar

End Class
