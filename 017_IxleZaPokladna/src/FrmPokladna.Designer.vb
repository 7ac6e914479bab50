Partial Class FrmPokladna
	Inherits Ixleza.Controls.IForm

    Friend WithEvents CtlVzhled1 As Core.ctlVzhled
    Friend WithEvents IFormButtonSilver1 As Ixleza.Controls.IFormButton
    Friend WithEvents lblCaptZustatek As Ixleza.Controls.ILabel
    Friend WithEvents txtObratZaObdobi As Ixleza.Controls.ILabel
    Friend WithEvents IPanel2 As Ixleza.Controls.IPanel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents LblCelkem As Ixleza.Controls.ILabel
    Friend WithEvents IPanel1 As Ixleza.Controls.IPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

	'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents IFormMainBarExtender1 As Ixleza.Controls.IFormMainBarExtender
    Friend WithEvents IToolbar1 As Ixleza.Controls.IToolbar
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents CtlMincovka1 As ctlMincovka
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend CustomMenu1 As Ixleza.Controls.IFormMainBarCustomMenu
    Friend CustomMenu2 As Ixleza.Controls.IFormMainBarCustomMenu
    Friend CustomMenu3 As Ixleza.Controls.IFormMainBarCustomMenu
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Type")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Mincovka", "")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KasaLock")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KasaUnLock")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenTray")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenTray")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnNastroje")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnNastroje")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZmenaPokladnika")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_PrepocetZustatku")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FiskalSetPrinted")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FiskalUnSetPrinted")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mn_PrepocetZustatku")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenTray")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KasaLock")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KasaUnLock")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZmenaPokladnika")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Mincovka", "")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FiskalSetPrinted")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FiskalUnSetPrinted")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("pmType")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("TypePersonal", "Type")
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("TypeBranch", "Type")
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("TypeCompany", "Type")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("pmCurrency")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("pmUser")
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("TypePersonal", "Type")
        Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("TypeBranch", "Type")
        Dim StateButtonTool8 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("TypeCompany", "Type")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPokladna))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.IToolbar1 = New Ixleza.Controls.IToolbar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Grd = New Core.IxleZaGrid()
        Me.CtlMincovka1 = New ctlMincovka()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.IFormMainBarExtender1 = New Ixleza.Controls.IFormMainBarExtender()
        Me.lblCaptZustatek = New Ixleza.Controls.ILabel()
        Me.txtObratZaObdobi = New Ixleza.Controls.ILabel()
        Me.CtlVzhled1 = New Core.ctlVzhled()
        Me.IPanel2 = New Ixleza.Controls.IPanel()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.LblCelkem = New Ixleza.Controls.ILabel()
        Me.IPanel1 = New Ixleza.Controls.IPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.IFormButtonSilver1 = New Ixleza.Controls.IFormButton()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IFormMainBarExtender1.SuspendLayout()
        Me.IPanel2.SuspendLayout()
        Me.IPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'IToolbar1
        '
        Me.IToolbar1.AutoTranslate = True
        Me.IToolbar1.DesignerFlags = 1
        Me.IToolbar1.DockWithinContainer = Me.Panel1
        Me.IToolbar1.LockToolbars = True
        OptionSet1.AllowAllUp = False
        Me.IToolbar1.OptionSets.Add(OptionSet1)
        Me.IToolbar1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.IToolbar1.ShowFullMenusDelay = 500
        Me.IToolbar1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        StateButtonTool1.Checked = True
        StateButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, LabelTool1, StateButtonTool1, ButtonTool7, ButtonTool8, ButtonTool9})
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        UltraToolbar1.Text = "Tools"
        Me.IToolbar1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.IToolbar1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.IToolbar1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Appearance1.Image = My.Resources.Edit
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool10.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool10.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F6
        ButtonTool10.SharedPropsInternal.Tag = "<LS:267#>"
        Appearance2.Image = My.Resources.Save_Move_Up
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool11.SharedPropsInternal.Caption = "Export"
        ButtonTool11.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        ButtonTool11.SharedPropsInternal.Tag = "<LS:268#>"
        Appearance3.Image = My.Resources._New
        ButtonTool12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool12.SharedPropsInternal.Caption = "Nový"
        ButtonTool12.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        ButtonTool12.SharedPropsInternal.Tag = "<LS:269#>"
        Appearance4.Image = My.Resources.close_16_a
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool13.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool13.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F8
        ButtonTool13.SharedPropsInternal.Tag = "<LS:270#>"
        PopupMenuTool2.SharedPropsInternal.Caption = "Možnosti"
        PopupMenuTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        ButtonTool17.InstanceProps.IsFirstInGroup = True
        ButtonTool19.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool20.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, PopupMenuTool3, ButtonTool20})
        Appearance5.Image = My.Resources.Refresh_16
        ButtonTool21.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool21.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool21.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        ButtonTool21.SharedPropsInternal.Tag = "<LS:271#>"
        Appearance6.Image = My.Resources.Warning_16
        PopupMenuTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        PopupMenuTool4.SharedPropsInternal.Caption = "Nástroje správce"
        PopupMenuTool4.SharedPropsInternal.Tag = "<LS:272#>"
        ButtonTool23.InstanceProps.IsFirstInGroup = True
        ButtonTool24.InstanceProps.IsFirstInGroup = True
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25})
        Appearance7.Image = My.Resources.Tool
        ButtonTool26.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool26.SharedPropsInternal.Caption = "Přepočet zůstatků v pokladně"
        ButtonTool26.SharedPropsInternal.Tag = "<LS:273#>"
        Appearance8.Image = My.Resources.Printer_16
        ButtonTool27.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool27.SharedPropsInternal.Caption = "Tisk"
        ButtonTool27.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        ButtonTool27.SharedPropsInternal.Tag = "<LS:274#>"
        Appearance9.Image = My.Resources.FillRightHS
        ButtonTool28.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool28.SharedPropsInternal.Caption = "Otevřít pokladnu"
        LabelTool2.SharedPropsInternal.Spring = True
        Appearance10.Image = My.Resources.lock_24
        ButtonTool29.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        ButtonTool29.SharedPropsInternal.Caption = "Blokovat kasu"
        Appearance11.Image = My.Resources.unlock_24
        ButtonTool30.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        ButtonTool30.SharedPropsInternal.Caption = "Odblokovat kasu"
        ButtonTool31.SharedPropsInternal.Caption = "Změnit pokladníka"
        StateButtonTool2.Checked = True
        Appearance12.Image = My.Resources.calculator_16
        StateButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        StateButtonTool2.SharedPropsInternal.Caption = "Mincovka"
        Appearance13.Image = My.Resources.Document_Move_Up1
        ButtonTool32.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        ButtonTool32.SharedPropsInternal.Caption = "Nastavit příznak ""Vytištěno přes fiskální modul"""
        Appearance14.Image = My.Resources.Document_Delete
        ButtonTool33.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool33.SharedPropsInternal.Caption = "Odstranit příznak ""Vytištěno přes fiskální modul"""
        PopupMenuTool5.SharedPropsInternal.Caption = "pmType"
        PopupMenuTool5.SharedPropsInternal.Category = "Caption"
        StateButtonTool3.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        StateButtonTool4.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        StateButtonTool5.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool3, StateButtonTool4, StateButtonTool5})
        PopupMenuTool6.SharedPropsInternal.Caption = "pmCurrency"
        PopupMenuTool6.SharedPropsInternal.Category = "Caption"
        PopupMenuTool7.SharedPropsInternal.Caption = "pmUser"
        PopupMenuTool7.SharedPropsInternal.Category = "Caption"
        StateButtonTool6.OptionSetKey = "Type"
        StateButtonTool6.SharedPropsInternal.Caption = "Osobní pokladna"
        StateButtonTool6.SharedPropsInternal.Category = "Caption"
        StateButtonTool6.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        StateButtonTool7.OptionSetKey = "Type"
        StateButtonTool7.SharedPropsInternal.Caption = "Pokladna střediska"
        StateButtonTool7.SharedPropsInternal.Category = "Caption"
        StateButtonTool7.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        StateButtonTool8.OptionSetKey = "Type"
        StateButtonTool8.SharedPropsInternal.Caption = "Pokladna firmy"
        StateButtonTool8.SharedPropsInternal.Category = "Caption"
        StateButtonTool8.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        Me.IToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, PopupMenuTool2, ButtonTool21, PopupMenuTool4, ButtonTool26, ButtonTool27, ButtonTool28, LabelTool2, ButtonTool29, ButtonTool30, ButtonTool31, StateButtonTool2, ButtonTool32, ButtonTool33, PopupMenuTool5, PopupMenuTool6, PopupMenuTool7, StateButtonTool6, StateButtonTool7, StateButtonTool8})
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel1_Fill_Panel)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 93)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(961, 416)
        Me.Panel1.TabIndex = 2
        '
        'Panel1_Fill_Panel
        '
        '
        'Panel1_Fill_Panel.ClientArea
        '
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.Panel3)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(961, 391)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.Grd)
        Me.Panel3.Controls.Add(Me.CtlMincovka1)
        Me.Panel3.Controls.Add(Me.AxGridInfo1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(961, 391)
        Me.Panel3.TabIndex = 432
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
        Me.IToolbar1.SetContextMenuUltra(Me.Grd, "mnPopUp")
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
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.[Default]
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
        Me.Grd.Size = New System.Drawing.Size(672, 369)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 270
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChange
        Me.Grd.ViewAddButton = False
        '
        'CtlMincovka1
        '
        Me.CtlMincovka1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CtlMincovka1.Location = New System.Drawing.Point(672, 0)
        Me.CtlMincovka1.Name = "CtlMincovka1"
        Me.CtlMincovka1.Size = New System.Drawing.Size(289, 369)
        Me.CtlMincovka1.TabIndex = 278
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 369)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(961, 22)
        Me.AxGridInfo1.TabIndex = 273
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 391)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.IToolbar1
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(961, 25)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 391)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.IToolbar1
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 416)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(961, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.IToolbar1
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(961, 25)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.IToolbar1
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2015, 10, 28, 19, 13, 42, 765)
        Me.IFormMainBar1.DateTo = New Date(2015, 10, 28, 19, 13, 42, 765)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.None
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Me.IToolbar1
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(961, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Yesterday
        Me.IFormMainBar1.TabIndex = 3
        Me.IFormMainBar1.ViewDateSelector = True
        Me.IFormMainBar1.ViewDateSelectorTo = True
        Me.IFormMainBar1.ViewGridLayoutButton = True
        Me.IFormMainBar1.ViewSearchField = True
        Me.IFormMainBar1.ViewShowButton = True
        Me.IFormMainBar1.ViewToolBox = True
        '
        'IFormMainBarExtender1
        '
        Me.IFormMainBarExtender1.BackgroundImage = CType(resources.GetObject("IFormMainBarExtender1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBarExtender1.Controls.Add(Me.lblCaptZustatek)
        Me.IFormMainBarExtender1.Controls.Add(Me.txtObratZaObdobi)
        Me.IFormMainBarExtender1.Controls.Add(Me.CtlVzhled1)
        Me.IFormMainBarExtender1.Controls.Add(Me.IPanel2)
        Me.IFormMainBarExtender1.Controls.Add(Me.ILabel3)
        Me.IFormMainBarExtender1.Controls.Add(Me.LblCelkem)
        Me.IFormMainBarExtender1.Controls.Add(Me.IPanel1)
        Me.IFormMainBarExtender1.Controls.Add(Me.Panel2)
        Me.IFormMainBarExtender1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBarExtender1.Location = New System.Drawing.Point(0, 35)
        Me.IFormMainBarExtender1.Name = "IFormMainBarExtender1"
        Me.IFormMainBarExtender1.Padding = New System.Windows.Forms.Padding(10)
        Me.IFormMainBarExtender1.Size = New System.Drawing.Size(961, 58)
        Me.IFormMainBarExtender1.TabIndex = 434
        '
        'lblCaptZustatek
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.FontData.Name = "Calibri"
        Appearance15.FontData.SizeInPoints = 10.0!
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.TextVAlignAsString = "Top"
        Me.lblCaptZustatek.Appearance = Appearance15
        Me.lblCaptZustatek.AutoSize = True
        Me.lblCaptZustatek.AutoTranslate = True
        Me.lblCaptZustatek.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCaptZustatek.Location = New System.Drawing.Point(290, 10)
        Me.lblCaptZustatek.Name = "lblCaptZustatek"
        Me.lblCaptZustatek.Padding = New System.Drawing.Size(5, 3)
        Me.lblCaptZustatek.Size = New System.Drawing.Size(168, 38)
        Me.lblCaptZustatek.TabIndex = 295
        Me.lblCaptZustatek.Text = "Zůstatek za vybrané období"
        '
        'txtObratZaObdobi
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.FontData.Name = "Calibri"
        Appearance16.FontData.SizeInPoints = 22.0!
        Appearance16.TextHAlignAsString = "Center"
        Appearance16.TextVAlignAsString = "Middle"
        Me.txtObratZaObdobi.Appearance = Appearance16
        Me.txtObratZaObdobi.AutoSize = True
        Me.txtObratZaObdobi.AutoTranslate = True
        Me.txtObratZaObdobi.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtObratZaObdobi.Location = New System.Drawing.Point(458, 10)
        Me.txtObratZaObdobi.Name = "txtObratZaObdobi"
        Me.txtObratZaObdobi.Padding = New System.Drawing.Size(10, 0)
        Me.txtObratZaObdobi.Size = New System.Drawing.Size(101, 38)
        Me.txtObratZaObdobi.TabIndex = 296
        Me.txtObratZaObdobi.Text = "0.00,-"
        '
        'CtlVzhled1
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.BackColor2 = System.Drawing.Color.Transparent
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance17.BorderColor = System.Drawing.Color.Transparent
        Appearance17.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance17.FontData.SizeInPoints = 8.0!
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance17.TextHAlignAsString = "Center"
        Appearance17.TextVAlignAsString = "Middle"
        Me.CtlVzhled1.Appearance = Appearance17
        Me.CtlVzhled1.BackColor = System.Drawing.Color.Transparent
        Me.CtlVzhled1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CtlVzhled1.Grid = Nothing
        Me.CtlVzhled1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.CtlVzhled1.HiddenColumns = ""
        Me.CtlVzhled1.Location = New System.Drawing.Point(12, 16)
        Me.CtlVzhled1.Name = "CtlVzhled1"
        Me.CtlVzhled1.Size = New System.Drawing.Size(75, 22)
        Me.CtlVzhled1.TabIndex = 292
        '
        'IPanel2
        '
        Appearance18.BackColor = System.Drawing.Color.DarkGray
        Me.IPanel2.Appearance = Appearance18
        Me.IPanel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.IPanel2.Location = New System.Drawing.Point(559, 10)
        Me.IPanel2.Name = "IPanel2"
        Me.IPanel2.Size = New System.Drawing.Size(1, 38)
        Me.IPanel2.TabIndex = 300
        '
        'ILabel3
        '
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Appearance19.FontData.Name = "Calibri"
        Appearance19.FontData.SizeInPoints = 10.0!
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Top"
        Me.ILabel3.Appearance = Appearance19
        Me.ILabel3.AutoSize = True
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel3.Location = New System.Drawing.Point(560, 10)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Padding = New System.Drawing.Size(5, 3)
        Me.ILabel3.Size = New System.Drawing.Size(177, 38)
        Me.ILabel3.TabIndex = 298
        Me.ILabel3.Text = "Konečný zůstatek v pokladně"
        '
        'LblCelkem
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.Name = "Calibri"
        Appearance20.FontData.SizeInPoints = 22.0!
        Appearance20.TextHAlignAsString = "Center"
        Appearance20.TextVAlignAsString = "Middle"
        Me.LblCelkem.Appearance = Appearance20
        Me.LblCelkem.AutoSize = True
        Me.LblCelkem.AutoTranslate = True
        Me.LblCelkem.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCelkem.Location = New System.Drawing.Point(737, 10)
        Me.LblCelkem.Name = "LblCelkem"
        Me.LblCelkem.Padding = New System.Drawing.Size(10, 0)
        Me.LblCelkem.Size = New System.Drawing.Size(101, 38)
        Me.LblCelkem.TabIndex = 299
        Me.LblCelkem.Text = "0.00,-"
        '
        'IPanel1
        '
        Appearance21.BackColor = System.Drawing.Color.DarkGray
        Me.IPanel1.Appearance = Appearance21
        Me.IPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.IPanel1.Location = New System.Drawing.Point(838, 10)
        Me.IPanel1.Name = "IPanel1"
        Me.IPanel1.Size = New System.Drawing.Size(1, 38)
        Me.IPanel1.TabIndex = 301
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.IFormButtonSilver1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(839, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(112, 38)
        Me.Panel2.TabIndex = 302
        '
        'IFormButtonSilver1
        '
        Me.IFormButtonSilver1.AutoTranslate = True
        Me.IFormButtonSilver1.BackColor = System.Drawing.Color.Transparent
        Me.IFormButtonSilver1.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Silver
        Me.IFormButtonSilver1.Image = Nothing
        Me.IFormButtonSilver1.Location = New System.Drawing.Point(6, 5)
        Me.IFormButtonSilver1.Name = "IFormButtonSilver1"
        Me.IFormButtonSilver1.Size = New System.Drawing.Size(104, 28)
        Me.IFormButtonSilver1.TabIndex = 294
        Me.IFormButtonSilver1.Text = "Kontrola FM"
        '
        'FrmPokladna
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(961, 509)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IFormMainBarExtender1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "FrmPokladna"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Tag = ""
        Me.Text = "Pokladna"
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IFormMainBarExtender1.ResumeLayout(False)
        Me.IFormMainBarExtender1.PerformLayout()
        Me.IPanel2.ResumeLayout(False)
        Me.IPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

	End Sub

End Class
