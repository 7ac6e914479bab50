<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlCenySkupin
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PriceTools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Recount")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClearAll")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MakePult")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MakePult")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NC_Prumer")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NC_1Min")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NC_2Min")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NC_3Min")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NC_4Min")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MOC_Navrh")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MOC_Prepocet")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PC_Navrh")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PC_Prepocet")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPC")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PC_Navrh")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PC_Prepocet")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnNC")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NC_Prumer")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NC_1Min")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NC_2Min")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NC_3Min")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NC_4Min")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnMOC")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MOC_Navrh")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MOC_Prepocet")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PriceTools")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MakePult")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClearAll")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RCSetting")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GenerateRC")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RCSetting")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClearAll")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Prumer")
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Prumer")
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("B")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("F")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlCenySkupin))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Me.Synaptic_Produkty_Ceny_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tbDefault = New Ixleza.Controls.IToolbar()
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.nmRC2 = New Ixleza.Controls.INumericEditor()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.cboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.nmPevnyNakup_Mena = New Ixleza.Controls.ILabel()
        Me.nmRC1 = New Ixleza.Controls.INumericEditor()
        Me.UltraLabel15556 = New Ixleza.Controls.ILabel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.cboRegionlaniCenik = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkGlobalniCeny = New Ixleza.Controls.ISwitch()
        Me.chkZakazatSlevy = New Ixleza.Controls.ISwitch()
        Me.Grd = New Core.IxleZaGrid()
        Me.CtlPriceLocker1 = New IxleZa.Produkty.ctlPriceLocker()
        Me.Synaptic_Produkty_Ceny_Fill_Panel.SuspendLayout()
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel.ClientArea.SuspendLayout()
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel.SuspendLayout()
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.nmRC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmRC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRegionlaniCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGlobalniCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZakazatSlevy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Synaptic_Produkty_Ceny_Fill_Panel
        '
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Controls.Add(Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel)
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Controls.Add(Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left)
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Controls.Add(Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right)
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Controls.Add(Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom)
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Controls.Add(Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top)
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Location = New System.Drawing.Point(0, 76)
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Name = "Synaptic_Produkty_Ceny_Fill_Panel"
        Me.Synaptic_Produkty_Ceny_Fill_Panel.Size = New System.Drawing.Size(942, 374)
        Me.Synaptic_Produkty_Ceny_Fill_Panel.TabIndex = 5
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
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel.Size = New System.Drawing.Size(942, 346)
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel.TabIndex = 0
        '
        '_Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left
        '
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left.Name = "_Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left"
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 346)
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbDefault
        '
        'tbDefault
        '
        Me.tbDefault.AutoTranslate = True
        Me.tbDefault.DesignerFlags = 1
        Me.tbDefault.DockWithinContainer = Me.Synaptic_Produkty_Ceny_Fill_Panel
        Me.tbDefault.ShowFullMenusDelay = 500
        Me.tbDefault.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.InstanceProps.IsFirstInGroup = True
        LabelTool1.InstanceProps.Width = 25
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool1, ButtonTool2, ButtonTool3, PopupMenuTool2, LabelTool1, ButtonTool4})
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar1.Text = "Tools1"
        Me.tbDefault.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbDefault.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDefault.ToolbarSettings.BorderStyleDocked = Infragistics.Win.UIElementBorderStyle.None
        Me.tbDefault.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbDefault.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = Global.IxleZa.Produkty.My.Resources.Resources.Edit
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool5.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool5.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool5.SharedPropsInternal.Tag = "<LS:357#>"
        Appearance2.Image = Global.IxleZa.Produkty.My.Resources.Resources.close_16_a
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool6.SharedPropsInternal.Caption = "Zrušit nastavení hladiny (odstranit slevu)"
        ButtonTool6.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool6.SharedPropsInternal.Tag = "<LS:358#>"
        Appearance3.Image = Global.IxleZa.Produkty.My.Resources.Resources.Wizard
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool7.SharedPropsInternal.Caption = "Navrhnout prodejní ceny (PC)"
        ButtonTool7.SharedPropsInternal.Tag = "<LS:359#>"
        Appearance4.Image = Global.IxleZa.Produkty.My.Resources.Resources.Save_Move_Up
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool8.SharedPropsInternal.Caption = "Export"
        ButtonTool8.SharedPropsInternal.Tag = "<LS:360#>"
        Appearance5.Image = Global.IxleZa.Produkty.My.Resources.Resources.Refresh_16
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool9.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool9.SharedPropsInternal.Tag = "<LS:361#>"
        PopupMenuTool3.SharedPropsInternal.Caption = "mn_PopUp"
        PopupMenuTool3.SharedPropsInternal.Visible = False
        ButtonTool11.InstanceProps.IsFirstInGroup = True
        ButtonTool13.InstanceProps.IsFirstInGroup = True
        ButtonTool14.InstanceProps.IsFirstInGroup = True
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15})
        Appearance6.Image = Global.IxleZa.Produkty.My.Resources.Resources.Wizard
        ButtonTool16.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool16.SharedPropsInternal.Caption = "Navrhnout maloobchodní cenu (MOC)"
        ButtonTool16.SharedPropsInternal.Tag = "<LS:362#>"
        ButtonTool17.SharedPropsInternal.Caption = "Navrhnout NC - průměnrá cena"
        ButtonTool17.SharedPropsInternal.Category = "NC"
        ButtonTool18.SharedPropsInternal.Caption = "Navrhnout NC - 1. Nejlepší"
        ButtonTool18.SharedPropsInternal.Category = "NC"
        ButtonTool19.SharedPropsInternal.Caption = "Navrhnout NC - 2. Nejlepší"
        ButtonTool19.SharedPropsInternal.Category = "NC"
        ButtonTool20.SharedPropsInternal.Caption = "Navrhnout NC - 3. Nejlepší"
        ButtonTool20.SharedPropsInternal.Category = "NC"
        ButtonTool21.SharedPropsInternal.Caption = "Navrhnout NC - 4. Nejlepší"
        ButtonTool21.SharedPropsInternal.Category = "NC"
        ButtonTool22.SharedPropsInternal.Caption = "Navrhnout maloobchodní cenu (MOC)"
        ButtonTool22.SharedPropsInternal.Category = "MOC"
        ButtonTool23.SharedPropsInternal.Caption = "Přepočítat maloobchodní cenu (MOC)"
        ButtonTool23.SharedPropsInternal.Category = "MOC"
        ButtonTool24.SharedPropsInternal.Caption = "Navrhnout prodejni ceny (PC)"
        ButtonTool24.SharedPropsInternal.Category = "PC"
        ButtonTool25.SharedPropsInternal.Caption = "Přepočítat prodejní ceny (PC)"
        ButtonTool25.SharedPropsInternal.Category = "PC"
        PopupMenuTool4.SharedPropsInternal.Caption = "mnPC"
        PopupMenuTool4.SharedPropsInternal.Category = "PC"
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool26, ButtonTool27})
        PopupMenuTool5.SharedPropsInternal.Caption = "mnNC"
        PopupMenuTool5.SharedPropsInternal.Category = "NC"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32})
        PopupMenuTool6.SharedPropsInternal.Caption = "mnMOC"
        PopupMenuTool6.SharedPropsInternal.Category = "MOC"
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool33, ButtonTool34})
        LabelTool2.SharedPropsInternal.Spring = True
        PopupMenuTool7.SharedPropsInternal.Caption = "Cenové nástroje"
        PopupMenuTool7.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool36.InstanceProps.IsFirstInGroup = True
        ButtonTool38.InstanceProps.IsFirstInGroup = True
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool35, ButtonTool36, ButtonTool37, ButtonTool38})
        Appearance7.Image = Global.IxleZa.Produkty.My.Resources.Resources.Wizard
        ButtonTool39.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool39.SharedPropsInternal.Caption = "Navrhnout nákupní/referenční cenu"
        Appearance8.Image = Global.IxleZa.Produkty.My.Resources.Resources.Options_16
        ButtonTool40.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool40.SharedPropsInternal.Caption = "Nastavení RC"
        Appearance9.Image = Global.IxleZa.Produkty.My.Resources.Resources.close_16_a
        ButtonTool41.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool41.SharedPropsInternal.Caption = "Zrušit nastavení všech hladin"
        Me.tbDefault.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, PopupMenuTool3, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25, PopupMenuTool4, PopupMenuTool5, PopupMenuTool6, LabelTool2, PopupMenuTool7, ButtonTool39, ButtonTool40, ButtonTool41})
        Me.tbDefault.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right
        '
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(942, 28)
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right.Name = "_Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right"
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 346)
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbDefault
        '
        '_Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom
        '
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 374)
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom.Name = "_Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom"
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(942, 0)
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbDefault
        '
        '_Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top
        '
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top.Name = "_Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top"
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(942, 28)
        Me._Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbDefault
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.nmRC2)
        Me.Panel1.Controls.Add(Me.ILabel2)
        Me.Panel1.Controls.Add(Me.cboMena)
        Me.Panel1.Controls.Add(Me.ILabel1)
        Me.Panel1.Controls.Add(Me.nmPevnyNakup_Mena)
        Me.Panel1.Controls.Add(Me.nmRC1)
        Me.Panel1.Controls.Add(Me.UltraLabel15556)
        Me.Panel1.Controls.Add(Me.UltraLabel5)
        Me.Panel1.Controls.Add(Me.cboRegionlaniCenik)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.chkGlobalniCeny)
        Me.Panel1.Controls.Add(Me.chkZakazatSlevy)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(942, 76)
        Me.Panel1.TabIndex = 246
        '
        'nmRC2
        '
        Me.nmRC2.AcceptNegative = False
        Me.nmRC2.AccessibleName = "Editors"
        Me.nmRC2.AutoSize = False
        Me.nmRC2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Inset
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton1.Key = "Prumer"
        EditorButton1.Text = "Navrhnout RC"
        Appearance10.Image = Global.IxleZa.Produkty.My.Resources.Resources.Find_161
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton2.Appearance = Appearance10
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton2.Key = "Get"
        EditorButton2.Visible = False
        Me.nmRC2.ButtonsRight.Add(EditorButton1)
        Me.nmRC2.ButtonsRight.Add(EditorButton2)
        Me.nmRC2.FormatString = "## ### ##0.000"
        Me.nmRC2.IsCurrencyEditor = False
        Me.nmRC2.Location = New System.Drawing.Point(155, 42)
        Me.nmRC2.MaskInput = "-nnnnnnnn.nnn"
        Me.nmRC2.Name = "nmRC2"
        Me.nmRC2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmRC2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmRC2.Size = New System.Drawing.Size(165, 22)
        Me.nmRC2.TabIndex = 378
        Me.nmRC2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel2
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance11
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel2.Location = New System.Drawing.Point(7, 42)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel2.Size = New System.Drawing.Size(142, 22)
        Me.ILabel2.TabIndex = 379
        Me.ILabel2.Text = "Referenční cena 2"
        '
        'cboMena
        '
        Me.cboMena.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.cboMena.Appearance = Appearance12
        Me.cboMena.AutoSize = False
        Me.cboMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Inset
        Me.cboMena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboMena.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMena.Location = New System.Drawing.Point(852, 18)
        Me.cboMena.Name = "cboMena"
        Me.cboMena.Size = New System.Drawing.Size(74, 22)
        Me.cboMena.TabIndex = 377
        '
        'ILabel1
        '
        Me.ILabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance13
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(742, 18)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(102, 21)
        Me.ILabel1.TabIndex = 376
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Měna:"
        '
        'nmPevnyNakup_Mena
        '
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.nmPevnyNakup_Mena.Appearance = Appearance14
        Me.nmPevnyNakup_Mena.AutoTranslate = True
        Me.nmPevnyNakup_Mena.BackColorInternal = System.Drawing.Color.Transparent
        Me.nmPevnyNakup_Mena.Cursor = System.Windows.Forms.Cursors.Default
        Me.nmPevnyNakup_Mena.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nmPevnyNakup_Mena.Location = New System.Drawing.Point(320, 18)
        Me.nmPevnyNakup_Mena.Name = "nmPevnyNakup_Mena"
        Me.nmPevnyNakup_Mena.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nmPevnyNakup_Mena.Size = New System.Drawing.Size(35, 22)
        Me.nmPevnyNakup_Mena.TabIndex = 361
        Me.nmPevnyNakup_Mena.Text = "---"
        '
        'nmRC1
        '
        Me.nmRC1.AcceptNegative = False
        Me.nmRC1.AccessibleName = "Editors"
        Me.nmRC1.AutoSize = False
        Me.nmRC1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Inset
        EditorButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton3.Key = "Prumer"
        EditorButton3.Text = "Navrhnout RC"
        Appearance15.Image = Global.IxleZa.Produkty.My.Resources.Resources.Find_161
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton4.Appearance = Appearance15
        EditorButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton4.Key = "Get"
        EditorButton4.Visible = False
        Me.nmRC1.ButtonsRight.Add(EditorButton3)
        Me.nmRC1.ButtonsRight.Add(EditorButton4)
        Me.nmRC1.FormatString = "## ### ##0.000"
        Me.nmRC1.IsCurrencyEditor = False
        Me.nmRC1.Location = New System.Drawing.Point(155, 18)
        Me.nmRC1.MaskInput = "-nnnnnnnn.nnn"
        Me.nmRC1.Name = "nmRC1"
        Me.nmRC1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmRC1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmRC1.Size = New System.Drawing.Size(165, 22)
        Me.nmRC1.TabIndex = 362
        Me.nmRC1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel15556
        '
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel15556.Appearance = Appearance16
        Me.UltraLabel15556.AutoTranslate = True
        Me.UltraLabel15556.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15556.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel15556.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel15556.Location = New System.Drawing.Point(7, 18)
        Me.UltraLabel15556.Name = "UltraLabel15556"
        Me.UltraLabel15556.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel15556.Size = New System.Drawing.Size(142, 22)
        Me.UltraLabel15556.TabIndex = 372
        Me.UltraLabel15556.Text = "Referenční cena 1"
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance17
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(617, 42)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(119, 22)
        Me.UltraLabel5.TabIndex = 360
        Me.UltraLabel5.Tag = "<LS:366#>"
        Me.UltraLabel5.Text = "Regionální ceník :"
        '
        'cboRegionlaniCenik
        '
        Me.cboRegionlaniCenik.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.cboRegionlaniCenik.Appearance = Appearance18
        Me.cboRegionlaniCenik.AutoSize = False
        Me.cboRegionlaniCenik.BorderStyle = Infragistics.Win.UIElementBorderStyle.Inset
        Appearance19.Image = Global.IxleZa.Produkty.My.Resources.Resources.GoLeft_16
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton5.Appearance = Appearance19
        EditorButton5.Key = "B"
        Appearance20.Image = Global.IxleZa.Produkty.My.Resources.Resources.GoRight_16
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton6.Appearance = Appearance20
        EditorButton6.Key = "F"
        Me.cboRegionlaniCenik.ButtonsLeft.Add(EditorButton5)
        Me.cboRegionlaniCenik.ButtonsLeft.Add(EditorButton6)
        Me.cboRegionlaniCenik.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboRegionlaniCenik.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboRegionlaniCenik.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRegionlaniCenik.Location = New System.Drawing.Point(742, 42)
        Me.cboRegionlaniCenik.Name = "cboRegionlaniCenik"
        Me.cboRegionlaniCenik.Size = New System.Drawing.Size(184, 22)
        Me.cboRegionlaniCenik.TabIndex = 359
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 75)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(942, 1)
        Me.Panel3.TabIndex = 373
        '
        'chkGlobalniCeny
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.BorderColor = System.Drawing.Color.Transparent
        Appearance21.Image = resources.GetObject("Appearance21.Image")
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkGlobalniCeny.Appearance = Appearance21
        Me.chkGlobalniCeny.BackColor = System.Drawing.Color.Transparent
        Me.chkGlobalniCeny.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkGlobalniCeny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.BorderColor = System.Drawing.Color.Transparent
        Appearance22.Image = resources.GetObject("Appearance22.Image")
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkGlobalniCeny.CheckedAppearance = Appearance22
        Me.chkGlobalniCeny.Location = New System.Drawing.Point(361, 18)
        Me.chkGlobalniCeny.Name = "chkGlobalniCeny"
        Me.chkGlobalniCeny.Size = New System.Drawing.Size(363, 22)
        Me.chkGlobalniCeny.Style = Infragistics.Win.EditCheckStyle.CheckBox
        Me.chkGlobalniCeny.TabIndex = 375
        Me.chkGlobalniCeny.Text = "Použít globální ceny na všechny produkty ve skupině"
        Me.chkGlobalniCeny.UseAppStyling = False
        Me.chkGlobalniCeny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkZakazatSlevy
        '
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Appearance23.BorderColor = System.Drawing.Color.Transparent
        Appearance23.Image = resources.GetObject("Appearance23.Image")
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkZakazatSlevy.Appearance = Appearance23
        Me.chkZakazatSlevy.BackColor = System.Drawing.Color.Transparent
        Me.chkZakazatSlevy.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkZakazatSlevy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Appearance24.BorderColor = System.Drawing.Color.Transparent
        Appearance24.Image = resources.GetObject("Appearance24.Image")
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkZakazatSlevy.CheckedAppearance = Appearance24
        Me.chkZakazatSlevy.Location = New System.Drawing.Point(361, 42)
        Me.chkZakazatSlevy.Name = "chkZakazatSlevy"
        Me.chkZakazatSlevy.Size = New System.Drawing.Size(274, 22)
        Me.chkZakazatSlevy.Style = Infragistics.Win.EditCheckStyle.CheckBox
        Me.chkZakazatSlevy.TabIndex = 374
        Me.chkZakazatSlevy.Text = "Zakázat slevy na tuto kartu"
        Me.chkZakazatSlevy.UseAppStyling = False
        Me.chkZakazatSlevy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Me.tbDefault.SetContextMenuUltra(Me.Grd, "mn_PopUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultPageSize = 30000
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
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.ApplicationStarting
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
        Me.Grd.Size = New System.Drawing.Size(942, 316)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 239
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        'CtlPriceLocker1
        '
        Me.CtlPriceLocker1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CtlPriceLocker1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CtlPriceLocker1.Location = New System.Drawing.Point(0, 316)
        Me.CtlPriceLocker1.Name = "CtlPriceLocker1"
        Me.CtlPriceLocker1.Size = New System.Drawing.Size(942, 30)
        Me.CtlPriceLocker1.TabIndex = 247
        '
        'ctlCenySkupin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Synaptic_Produkty_Ceny_Fill_Panel)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "ctlCenySkupin"
        Me.Size = New System.Drawing.Size(942, 450)
        Me.Synaptic_Produkty_Ceny_Fill_Panel.ResumeLayout(False)
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel.ResumeLayout(False)
        CType(Me.tbDefault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.nmRC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmRC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRegionlaniCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGlobalniCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZakazatSlevy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents tbDefault As Ixleza.Controls.IToolbar
    Friend WithEvents Synaptic_Produkty_Ceny_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents cboRegionlaniCenik As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents nmPevnyNakup_Mena As Ixleza.Controls.ILabel
    Friend WithEvents nmRC1 As Ixleza.Controls.INumericEditor
    Public WithEvents UltraLabel15556 As Ixleza.Controls.ILabel
    Friend WithEvents CtlPriceLocker1 As ctlPriceLocker
    Friend WithEvents Synaptic_Produkty_Ceny_Fill_Panel_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Produkty_Ceny_Fill_Panel_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chkGlobalniCeny As Ixleza.Controls.ISwitch
    Friend WithEvents chkZakazatSlevy As Ixleza.Controls.ISwitch
    Friend WithEvents nmRC2 As Ixleza.Controls.INumericEditor
    Public WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel

End Class
