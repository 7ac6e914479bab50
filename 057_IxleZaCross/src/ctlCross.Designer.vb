Partial Class ctlCross
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("back")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("fwd")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Find")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tools")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Nová")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Otevřít")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Odstranit")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Filtr")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Nová")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddOE")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddGroup")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Otevřít")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenOE")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenGroup")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Odstranit")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteOE")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteConnection")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteGroup")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddOE")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddGroup")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenOE")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenGroup")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteOE")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteConnection")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteGroup")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddOE")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddGroup")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenOE")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenGroup")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteOE")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteConnection")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteGroup")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Filtr")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Info")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUpTools")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUpTools")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetNazev")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetVyrobce")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("setNazevSkupina")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetNazev")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetVyrobce")
        Dim PopupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Info")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Filtr")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("setNazevSkupina")
        Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.lstHistory = New System.Windows.Forms.ListBox
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ebarNavigator = New Ixleza.Controls.IExplorerBar
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlCrossSearchInterfaceParts1 = New ctlCrossSearchInterfaceParts
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlCrossSearchInterfaceParts2 = New ctlCrossSearchInterfaceParts
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Synaptic_Cross_Replacing1 = New Synaptic_Cross_Replacing
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtHledani = New Ixleza.Controls.ITextEditor
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cboMetoda = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboRezim = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.grd = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ctlCross_Fill_Panel = New System.Windows.Forms.Panel
        Me.InfoLabel1 = New Core.InfoLabel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.cboMaxItems = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkAutoRefresh = New Ixleza.Controls.IStandardCheckBox
        Me.AxGridInfo1 = New Core.AXGridInfo
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.pnImportInfo = New System.Windows.Forms.Panel
        Me.LblUzivatel = New Ixleza.Controls.ILabel
        Me.LblDatumImportu = New Ixleza.Controls.ILabel
        Me.LblImport = New Ixleza.Controls.ILabel
        Me.LblCislo = New Ixleza.Controls.ILabel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.AxFindBar1 = New Core.AXFindBar
        Me._ctlCross_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._ctlCross_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ctlCross_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ctlCross_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraExplorerBarContainerControl1.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.ebarNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ebarNavigator.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.txtHledani, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.cboMetoda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRezim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctlCross_Fill_Panel.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.cboMaxItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnImportInfo.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraExplorerBarContainerControl1
        '
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.lstHistory)
        Me.UltraExplorerBarContainerControl1.Location = New System.Drawing.Point(17, 285)
        Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
        Me.UltraExplorerBarContainerControl1.Size = New System.Drawing.Size(292, 150)
        Me.UltraExplorerBarContainerControl1.TabIndex = 0
        '
        'lstHistory
        '
        Me.lstHistory.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstHistory.FormattingEnabled = True
        Me.lstHistory.Location = New System.Drawing.Point(0, 0)
        Me.lstHistory.Name = "lstHistory"
        Me.lstHistory.Size = New System.Drawing.Size(292, 150)
        Me.lstHistory.TabIndex = 17
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.ebarNavigator)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(2, 24)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(343, 312)
        '
        'ebarNavigator
        '
        Me.ebarNavigator.AcceptsFocus = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance1.FontData.Name = "Tahoma"
        Me.ebarNavigator.Appearance = Appearance1
        Me.ebarNavigator.AutoTranslate = True
        Me.ebarNavigator.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ebarNavigator.Controls.Add(Me.UltraExplorerBarContainerControl1)
        Me.ebarNavigator.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarItem1.Key = "export"
        Appearance2.Image = My.Resources.Resources.Save_Move_Up
        UltraExplorerBarItem1.Settings.AppearancesSmall.Appearance = Appearance2
        UltraExplorerBarItem1.Text = "Exportovat zobrazená data"
        Appearance3.ForeColor = System.Drawing.Color.WhiteSmoke
        UltraExplorerBarItem2.Settings.AppearancesSmall.Appearance = Appearance3
        UltraExplorerBarItem2.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem2.Text = "New Item"
        UltraExplorerBarItem3.Key = "importOE"
        Appearance4.Image = My.Resources.Resources.SaveDown_16
        UltraExplorerBarItem3.Settings.AppearancesSmall.Appearance = Appearance4
        UltraExplorerBarItem3.Text = "Import OE čísel"
        UltraExplorerBarItem4.Key = "importRozklady"
        Appearance5.Image = My.Resources.Resources.SaveDown_16
        UltraExplorerBarItem4.Settings.AppearancesSmall.Appearance = Appearance5
        UltraExplorerBarItem4.Text = "Import rozkladů celků"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3, UltraExplorerBarItem4})
        UltraExplorerBarGroup1.Key = "BackupAndRestore"
        UltraExplorerBarGroup1.Text = "Export & import"
        UltraExplorerBarItem5.Key = "filtr"
        Appearance6.Image = My.Resources.Resources.Filter_Active_16
        UltraExplorerBarItem5.Settings.AppearancesSmall.Appearance = Appearance6
        UltraExplorerBarItem5.Text = "Filtr"
        UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem5})
        UltraExplorerBarGroup2.Key = "Help"
        UltraExplorerBarGroup2.Text = "Ostatní"
        UltraExplorerBarItem6.Key = "znacky"
        Appearance7.Image = My.Resources.Resources.arrowRight
        UltraExplorerBarItem6.Settings.AppearancesSmall.Appearance = Appearance7
        UltraExplorerBarItem6.Text = "Číselník značek/výrobců"
        UltraExplorerBarGroup3.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem6})
        UltraExplorerBarGroup3.Text = "Nástroje"
        UltraExplorerBarGroup4.Container = Me.UltraExplorerBarContainerControl1
        UltraExplorerBarGroup4.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        UltraExplorerBarGroup4.Text = "Historie"
        Me.ebarNavigator.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3, UltraExplorerBarGroup4})
        Me.ebarNavigator.GroupSettings.AllowDrag = Infragistics.Win.DefaultableBoolean.[False]
        Me.ebarNavigator.GroupSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.ebarNavigator.GroupSettings.AllowItemDrop = Infragistics.Win.DefaultableBoolean.[False]
        Me.ebarNavigator.GroupSettings.AllowItemUncheck = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.BackColor2 = System.Drawing.Color.Transparent
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance8.BorderColor = System.Drawing.Color.Transparent
        Appearance8.BorderColor2 = System.Drawing.Color.Transparent
        Appearance8.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.ebarNavigator.GroupSettings.AppearancesLarge.ActiveHeaderAppearance = Appearance8
        Me.ebarNavigator.GroupSettings.BorderStyleItemArea = Infragistics.Win.UIElementBorderStyle.None
        Me.ebarNavigator.GroupSettings.HeaderButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.ebarNavigator.GroupSettings.HeaderVisible = Infragistics.Win.DefaultableBoolean.[True]
        Me.ebarNavigator.GroupSettings.HotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.ebarNavigator.GroupSettings.NavigationAllowHide = Infragistics.Win.DefaultableBoolean.[False]
        Me.ebarNavigator.ItemSettings.AllowDragCopy = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.None
        Me.ebarNavigator.ItemSettings.AllowDragMove = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.None
        Me.ebarNavigator.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Appearance9.FontData.BoldAsString = "False"
        Appearance9.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.ebarNavigator.ItemSettings.AppearancesSmall.Appearance = Appearance9
        Appearance10.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance10.FontData.UnderlineAsString = "True"
        Appearance10.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.ebarNavigator.ItemSettings.AppearancesSmall.HotTrackAppearance = Appearance10
        Me.ebarNavigator.ItemSettings.HotTrackBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ebarNavigator.ItemSettings.HotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.ebarNavigator.ItemSettings.HotTrackStyle = Infragistics.Win.UltraWinExplorerBar.ItemHotTrackStyle.HighlightEntireItem
        Me.ebarNavigator.ItemSettings.Indent = 16
        Me.ebarNavigator.ItemSettings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.[False]
        Me.ebarNavigator.Location = New System.Drawing.Point(0, 0)
        Me.ebarNavigator.Name = "ebarNavigator"
        Me.ebarNavigator.NavigationAllowGroupReorder = False
        Me.ebarNavigator.NavigationCurrentGroupAreaHeaderVisible = False
        Me.ebarNavigator.ShowDefaultContextMenu = False
        Me.ebarNavigator.Size = New System.Drawing.Size(343, 312)
        Me.ebarNavigator.TabIndex = 3
        Me.ebarNavigator.UseAppStyling = False
        Me.ebarNavigator.UseLargeGroupHeaderImages = Infragistics.Win.DefaultableBoolean.[True]
        Me.ebarNavigator.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ebarNavigator.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.Office2007
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.CtlCrossSearchInterfaceParts1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(343, 312)
        '
        'CtlCrossSearchInterfaceParts1
        '
        Me.CtlCrossSearchInterfaceParts1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlCrossSearchInterfaceParts1.IDCelek = -1
        Me.CtlCrossSearchInterfaceParts1.IDTypCelku = ctlCrossSearchInterfaceParts.crs_TypKarty.crs_Vyrobce
        Me.CtlCrossSearchInterfaceParts1.IsInitialized = False
        Me.CtlCrossSearchInterfaceParts1.Location = New System.Drawing.Point(0, 0)
        Me.CtlCrossSearchInterfaceParts1.Name = "CtlCrossSearchInterfaceParts1"
        Me.CtlCrossSearchInterfaceParts1.Size = New System.Drawing.Size(343, 312)
        Me.CtlCrossSearchInterfaceParts1.TabIndex = 0
        Me.CtlCrossSearchInterfaceParts1.WievToBasketButtons = False
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.CtlCrossSearchInterfaceParts2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(343, 312)
        '
        'CtlCrossSearchInterfaceParts2
        '
        Me.CtlCrossSearchInterfaceParts2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlCrossSearchInterfaceParts2.IDCelek = -1
        Me.CtlCrossSearchInterfaceParts2.IDTypCelku = ctlCrossSearchInterfaceParts.crs_TypKarty.crs_Vyrobce
        Me.CtlCrossSearchInterfaceParts2.IsInitialized = False
        Me.CtlCrossSearchInterfaceParts2.Location = New System.Drawing.Point(0, 0)
        Me.CtlCrossSearchInterfaceParts2.Name = "CtlCrossSearchInterfaceParts2"
        Me.CtlCrossSearchInterfaceParts2.Size = New System.Drawing.Size(343, 312)
        Me.CtlCrossSearchInterfaceParts2.TabIndex = 1
        Me.CtlCrossSearchInterfaceParts2.WievToBasketButtons = False
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Synaptic_Cross_Replacing1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(343, 312)
        '
        'Synaptic_Cross_Replacing1
        '
        Me.Synaptic_Cross_Replacing1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Cross_Replacing1.Karta_Oem = Nothing
        Me.Synaptic_Cross_Replacing1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Cross_Replacing1.Name = "Synaptic_Cross_Replacing1"
        Me.Synaptic_Cross_Replacing1.Size = New System.Drawing.Size(343, 312)
        Me.Synaptic_Cross_Replacing1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtHledani)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(855, 53)
        Me.Panel1.TabIndex = 0
        '
        'txtHledani
        '
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.FontData.SizeInPoints = 16.0!
        Appearance11.Image = My.Resources.Resources.Search
        Me.txtHledani.Appearance = Appearance11
        Me.txtHledani.AutoSize = False
        Me.txtHledani.AutoTranslate = True
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Appearance12.BorderColor2 = System.Drawing.Color.Transparent
        Appearance12.Image = My.Resources.Resources.GoLeft_16
        EditorButton1.Appearance = Appearance12
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        EditorButton1.Key = "back"
        EditorButton1.Width = 20
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Appearance13.BorderColor2 = System.Drawing.Color.Transparent
        Appearance13.Image = My.Resources.Resources.GoRight_16
        EditorButton2.Appearance = Appearance13
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        EditorButton2.Key = "fwd"
        EditorButton2.Width = 20
        Me.txtHledani.ButtonsLeft.Add(EditorButton1)
        Me.txtHledani.ButtonsLeft.Add(EditorButton2)
        Appearance14.BorderColor = System.Drawing.Color.Gainsboro
        Appearance14.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.SizeInPoints = 10.0!
        Appearance14.TextHAlignAsString = "Center"
        EditorButton3.Appearance = Appearance14
        EditorButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        EditorButton3.Key = "Find"
        EditorButton3.Text = "hledat"
        EditorButton3.Width = 100
        Me.txtHledani.ButtonsRight.Add(EditorButton3)
        Me.txtHledani.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHledani.Location = New System.Drawing.Point(226, 5)
        Me.txtHledani.Name = "txtHledani"
        Me.txtHledani.Size = New System.Drawing.Size(624, 43)
        Me.txtHledani.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cboMetoda)
        Me.Panel2.Controls.Add(Me.cboRezim)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(5, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.Panel2.Size = New System.Drawing.Size(221, 43)
        Me.Panel2.TabIndex = 3
        '
        'cboMetoda
        '
        Me.cboMetoda.AutoSize = False
        Me.cboMetoda.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cboMetoda.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMetoda.Location = New System.Drawing.Point(0, 23)
        Me.cboMetoda.Name = "cboMetoda"
        Me.cboMetoda.Size = New System.Drawing.Size(211, 20)
        Me.cboMetoda.TabIndex = 1
        '
        'cboRezim
        '
        Me.cboRezim.AutoSize = False
        Me.cboRezim.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboRezim.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboRezim.Location = New System.Drawing.Point(0, 0)
        Me.cboRezim.Name = "cboRezim"
        Me.cboRezim.Size = New System.Drawing.Size(211, 20)
        Me.cboRezim.TabIndex = 0
        '
        'grd
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.grd, "mnPopUp")
        Appearance15.BackColor = System.Drawing.Color.White
        Appearance15.FontData.Name = "Tahoma"
        Me.grd.DisplayLayout.Appearance = Appearance15
        Me.grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.grd.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.[Default]
        Me.grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.grd.DisplayLayout.Override.AllowRowLayoutColMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.None
        Me.grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.grd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.grd.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.grd.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.None
        Me.grd.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
        Me.grd.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
        Me.grd.DisplayLayout.Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grd.DisplayLayout.Override.BorderStyleTemplateAddRow = Infragistics.Win.UIElementBorderStyle.None
        Me.grd.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance16.TextVAlignAsString = "Middle"
        Me.grd.DisplayLayout.Override.CellAppearance = Appearance16
        Me.grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
        Me.grd.DisplayLayout.Override.CellPadding = 0
        Me.grd.DisplayLayout.Override.CellSpacing = 0
        Me.grd.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.VisibleRows
        Appearance17.BackColor = System.Drawing.Color.Gainsboro
        Appearance17.BorderColor = System.Drawing.Color.Gainsboro
        Appearance17.BorderColor2 = System.Drawing.Color.Transparent
        Appearance17.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance17.FontData.BoldAsString = "False"
        Appearance17.FontData.ItalicAsString = "False"
        Appearance17.FontData.Name = "Tahoma"
        Appearance17.ForeColor = System.Drawing.Color.Black
        Me.grd.DisplayLayout.Override.HeaderAppearance = Appearance17
        Me.grd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        Appearance18.BackColor = System.Drawing.Color.Azure
        Appearance18.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance18.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance18.BorderColor2 = System.Drawing.Color.Transparent
        Appearance18.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.White
        Appearance19.BorderColor = System.Drawing.Color.White
        Appearance19.BorderColor2 = System.Drawing.Color.Transparent
        Appearance19.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.grd.DisplayLayout.Override.RowAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.White
        Appearance20.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.grd.DisplayLayout.Override.RowSelectorAppearance = Appearance20
        Me.grd.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.Standard
        Me.grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.grd.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance21.BackColor = System.Drawing.Color.LightCyan
        Appearance21.BackColor2 = System.Drawing.Color.LightBlue
        Appearance21.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance21.BorderColor2 = System.Drawing.Color.White
        Appearance21.BorderColor3DBase = System.Drawing.Color.White
        Appearance21.FontData.Name = "Tahoma"
        Appearance21.ForeColor = System.Drawing.Color.Black
        Me.grd.DisplayLayout.Override.SelectedRowAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.White
        Me.grd.DisplayLayout.Override.SummaryFooterAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.Color.White
        Me.grd.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance23
        Appearance24.BackColor = System.Drawing.Color.White
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.FontData.Name = "Tahoma"
        Me.grd.DisplayLayout.Override.SummaryValueAppearance = Appearance24
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 131)
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(494, 274)
        Me.grd.TabIndex = 1
        Me.grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        '
        'ctlCross_Fill_Panel
        '
        Me.ctlCross_Fill_Panel.Controls.Add(Me.grd)
        Me.ctlCross_Fill_Panel.Controls.Add(Me.InfoLabel1)
        Me.ctlCross_Fill_Panel.Controls.Add(Me.Panel4)
        Me.ctlCross_Fill_Panel.Controls.Add(Me.AxGridInfo1)
        Me.ctlCross_Fill_Panel.Controls.Add(Me.Splitter1)
        Me.ctlCross_Fill_Panel.Controls.Add(Me.pnImportInfo)
        Me.ctlCross_Fill_Panel.Controls.Add(Me.Panel3)
        Me.ctlCross_Fill_Panel.Controls.Add(Me.Panel1)
        Me.ctlCross_Fill_Panel.Controls.Add(Me.AxFindBar1)
        Me.ctlCross_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ctlCross_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctlCross_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.ctlCross_Fill_Panel.Name = "ctlCross_Fill_Panel"
        Me.ctlCross_Fill_Panel.Size = New System.Drawing.Size(855, 427)
        Me.ctlCross_Fill_Panel.TabIndex = 0
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.OknoDetail
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 109)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(494, 22)
        Me.InfoLabel1.TabIndex = 42
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cboMaxItems)
        Me.Panel4.Controls.Add(Me.chkAutoRefresh)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 79)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(10, 5, 10, 5)
        Me.Panel4.Size = New System.Drawing.Size(494, 30)
        Me.Panel4.TabIndex = 1
        '
        'cboMaxItems
        '
        Me.cboMaxItems.AutoSize = False
        Me.cboMaxItems.Dock = System.Windows.Forms.DockStyle.Right
        Me.cboMaxItems.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMaxItems.Location = New System.Drawing.Point(351, 5)
        Me.cboMaxItems.Name = "cboMaxItems"
        Me.cboMaxItems.Size = New System.Drawing.Size(133, 20)
        Me.cboMaxItems.TabIndex = 1
        '
        'chkAutoRefresh
        '
        Me.chkAutoRefresh.AutoTranslate = True
        Me.chkAutoRefresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkAutoRefresh.Location = New System.Drawing.Point(10, 5)
        Me.chkAutoRefresh.Name = "chkAutoRefresh"
        Me.chkAutoRefresh.Size = New System.Drawing.Size(341, 20)
        Me.chkAutoRefresh.TabIndex = 0
        Me.chkAutoRefresh.Text = "Automaticky aktualizovat výsledky hledání"
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 405)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(494, 22)
        Me.AxGridInfo1.TabIndex = 2
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.Gainsboro
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(494, 79)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(4, 348)
        Me.Splitter1.TabIndex = 41
        Me.Splitter1.TabStop = False
        '
        'pnImportInfo
        '
        Me.pnImportInfo.Controls.Add(Me.LblUzivatel)
        Me.pnImportInfo.Controls.Add(Me.LblDatumImportu)
        Me.pnImportInfo.Controls.Add(Me.LblImport)
        Me.pnImportInfo.Controls.Add(Me.LblCislo)
        Me.pnImportInfo.Location = New System.Drawing.Point(176, 183)
        Me.pnImportInfo.Name = "pnImportInfo"
        Me.pnImportInfo.Size = New System.Drawing.Size(258, 110)
        Me.pnImportInfo.TabIndex = 40
        Me.pnImportInfo.Visible = False
        '
        'LblUzivatel
        '
        Me.LblUzivatel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUzivatel.AutoTranslate = True
        Me.LblUzivatel.Location = New System.Drawing.Point(4, 88)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(250, 18)
        Me.LblUzivatel.TabIndex = 3
        Me.LblUzivatel.Text = "---"
        '
        'LblDatumImportu
        '
        Me.LblDatumImportu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDatumImportu.AutoTranslate = True
        Me.LblDatumImportu.Location = New System.Drawing.Point(4, 66)
        Me.LblDatumImportu.Name = "LblDatumImportu"
        Me.LblDatumImportu.Size = New System.Drawing.Size(250, 18)
        Me.LblDatumImportu.TabIndex = 2
        Me.LblDatumImportu.Text = "---"
        '
        'LblImport
        '
        Me.LblImport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblImport.AutoTranslate = True
        Me.LblImport.Location = New System.Drawing.Point(4, 26)
        Me.LblImport.Name = "LblImport"
        Me.LblImport.Size = New System.Drawing.Size(250, 36)
        Me.LblImport.TabIndex = 1
        Me.LblImport.Text = "---"
        '
        'LblCislo
        '
        Me.LblCislo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCislo.AutoTranslate = True
        Me.LblCislo.Location = New System.Drawing.Point(4, 4)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(250, 18)
        Me.LblCislo.TabIndex = 0
        Me.LblCislo.Text = "---"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.UltraTabControl1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(498, 79)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(357, 348)
        Me.Panel3.TabIndex = 4
        '
        'UltraTabControl1
        '
        Appearance25.BorderColor = System.Drawing.Color.Transparent
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.ForeColor = System.Drawing.Color.Black
        Me.UltraTabControl1.ActiveTabAppearance = Appearance25
        Appearance26.BorderColor = System.Drawing.Color.White
        Me.UltraTabControl1.Appearance = Appearance26
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(5, 5)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(347, 338)
        Me.UltraTabControl1.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl4
        UltraTab1.Text = "Nástroje"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Rozklad (OE)"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "Rozklad (skupiny)"
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "Replacing (OE)"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(343, 312)
        '
        'AxFindBar1
        '
        Me.AxFindBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxFindBar1.DockControl = Nothing
        Me.AxFindBar1.FilterDate = False
        Me.AxFindBar1.FilterDateCheckVisible = False
        Me.AxFindBar1.FilterDateFrom = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateTo = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateVisible = False
        Me.AxFindBar1.FilterValue = False
        Me.AxFindBar1.FilterValueFrom = 0R
        Me.AxFindBar1.FilterValueTo = 0R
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
        Me.AxFindBar1.Size = New System.Drawing.Size(855, 26)
        Me.AxFindBar1.SwitchDateButtonVisible = False
        Me.AxFindBar1.TabIndex = 3
        Me.AxFindBar1.TOPValue = Core.AXFindBar.TopSelectEnum.x5000
        Me.AxFindBar1.UCTCtvrtleti = 1
        Me.AxFindBar1.UCTCtvrtletiChecked = False
        Me.AxFindBar1.UCTCtvrtletiCheckVisible = False
        Me.AxFindBar1.UCTCtvrtletiVisible = False
        Me.AxFindBar1.UCTDatum = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.UCTDatumVisible = False
        Me.AxFindBar1.UCTMesic = 9
        Me.AxFindBar1.UCTMesicChecked = False
        Me.AxFindBar1.UCTMesicCheckVisible = False
        Me.AxFindBar1.UCTMesicVisible = False
        Me.AxFindBar1.UCTRok = 2010
        Me.AxFindBar1.UCTRokChecked = False
        Me.AxFindBar1.UCTRokCheckVisible = False
        Me.AxFindBar1.UCTRokVisible = False
        Me.AxFindBar1.ViewTOPSelect = False
        '
        '_ctlCross_Toolbars_Dock_Area_Left
        '
        Me._ctlCross_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlCross_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._ctlCross_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ctlCross_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlCross_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._ctlCross_Toolbars_Dock_Area_Left.Name = "_ctlCross_Toolbars_Dock_Area_Left"
        Me._ctlCross_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 427)
        Me._ctlCross_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Appearance27.BackColor = System.Drawing.Color.White
        Appearance27.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraToolbarsManager1.Appearance = Appearance27
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraToolbarsManager1.MenuSettings.Appearance = Appearance28
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.WindowsVista
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3, ButtonTool1, ButtonTool2, ButtonTool3})
        UltraToolbar1.Text = "tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Appearance29.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.ToolbarSettings.ToolAppearance = Appearance29
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance30.Image = My.Resources.Resources._New
        PopupMenuTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        PopupMenuTool4.SharedPropsInternal.Caption = "Nová"
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool5})
        Appearance31.Image = My.Resources.Resources.Edit
        PopupMenuTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance31
        PopupMenuTool5.SharedPropsInternal.Caption = "Otevřít"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7})
        Appearance32.Image = My.Resources.Resources.Delete
        PopupMenuTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance32
        PopupMenuTool6.SharedPropsInternal.Caption = "Odstranit"
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8, ButtonTool9, ButtonTool10})
        Appearance33.Image = My.Resources.Resources._New
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance33
        ButtonTool11.SharedPropsInternal.Caption = "Nové OE číslo"
        Appearance34.Image = My.Resources.Resources._New
        ButtonTool12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance34
        ButtonTool12.SharedPropsInternal.Caption = "Nová skupina"
        Appearance35.Image = My.Resources.Resources.Edit
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance35
        ButtonTool13.SharedPropsInternal.Caption = "Otevřít OE číslo"
        Appearance36.Image = My.Resources.Resources.Edit
        ButtonTool14.SharedPropsInternal.AppearancesSmall.Appearance = Appearance36
        ButtonTool14.SharedPropsInternal.Caption = "Otevřít skupinu"
        Appearance37.Image = My.Resources.Resources.Delete
        ButtonTool15.SharedPropsInternal.AppearancesSmall.Appearance = Appearance37
        ButtonTool15.SharedPropsInternal.Caption = "Odstranit OE číslo"
        Appearance38.Image = My.Resources.Resources.Delete
        ButtonTool16.SharedPropsInternal.AppearancesSmall.Appearance = Appearance38
        ButtonTool16.SharedPropsInternal.Caption = "Odstranit spojení"
        Appearance39.Image = My.Resources.Resources.Delete
        ButtonTool17.SharedPropsInternal.AppearancesSmall.Appearance = Appearance39
        ButtonTool17.SharedPropsInternal.Caption = "Odstranit skupinu"
        Appearance40.Image = My.Resources.Resources.Refresh_16
        ButtonTool18.SharedPropsInternal.AppearancesSmall.Appearance = Appearance40
        ButtonTool18.SharedPropsInternal.Caption = "Aktualizovat"
        Appearance41.Image = My.Resources.Resources.Save_Move_Up
        ButtonTool19.SharedPropsInternal.AppearancesSmall.Appearance = Appearance41
        ButtonTool19.SharedPropsInternal.Caption = "Export"
        PopupMenuTool7.SharedPropsInternal.Caption = "mnPopUp"
        ButtonTool22.InstanceProps.IsFirstInGroup = True
        ButtonTool24.InstanceProps.IsFirstInGroup = True
        ButtonTool27.InstanceProps.IsFirstInGroup = True
        PopupControlContainerTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool28.InstanceProps.IsFirstInGroup = True
        ButtonTool29.InstanceProps.IsFirstInGroup = True
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25, ButtonTool26, ButtonTool27, PopupControlContainerTool1, PopupMenuTool8, ButtonTool28, ButtonTool29})
        PopupMenuTool9.SharedPropsInternal.Caption = "Nástroje (hromadné změny)"
        ButtonTool32.InstanceProps.IsFirstInGroup = True
        PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool30, ButtonTool31, ButtonTool32})
        ButtonTool33.SharedPropsInternal.Caption = "Nastavit název (OE číslo)"
        ButtonTool34.SharedPropsInternal.Caption = "Nastavit výrobce/značku (OE číslo)"
        PopupControlContainerTool2.ControlName = "pnImportInfo"
        PopupControlContainerTool2.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        PopupControlContainerTool2.SharedPropsInternal.Caption = "Informace o vzniku"
        Appearance42.Image = My.Resources.Resources.Filter_Active_16
        ButtonTool35.SharedPropsInternal.AppearancesSmall.Appearance = Appearance42
        ButtonTool35.SharedPropsInternal.Caption = "Filtr"
        ButtonTool36.SharedPropsInternal.Caption = "Nastavit název (číslo skupiny)"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool4, PopupMenuTool5, PopupMenuTool6, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, PopupMenuTool7, PopupMenuTool9, ButtonTool33, ButtonTool34, PopupControlContainerTool2, ButtonTool35, ButtonTool36})
        '
        '_ctlCross_Toolbars_Dock_Area_Right
        '
        Me._ctlCross_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlCross_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._ctlCross_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ctlCross_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlCross_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(855, 0)
        Me._ctlCross_Toolbars_Dock_Area_Right.Name = "_ctlCross_Toolbars_Dock_Area_Right"
        Me._ctlCross_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 427)
        Me._ctlCross_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlCross_Toolbars_Dock_Area_Top
        '
        Me._ctlCross_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlCross_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._ctlCross_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ctlCross_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlCross_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ctlCross_Toolbars_Dock_Area_Top.Name = "_ctlCross_Toolbars_Dock_Area_Top"
        Me._ctlCross_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(855, 0)
        Me._ctlCross_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlCross_Toolbars_Dock_Area_Bottom
        '
        Me._ctlCross_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlCross_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._ctlCross_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ctlCross_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlCross_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 427)
        Me._ctlCross_Toolbars_Dock_Area_Bottom.Name = "_ctlCross_Toolbars_Dock_Area_Bottom"
        Me._ctlCross_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(855, 30)
        Me._ctlCross_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ctlCross
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ctlCross_Fill_Panel)
        Me.Controls.Add(Me._ctlCross_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ctlCross_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ctlCross_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._ctlCross_Toolbars_Dock_Area_Top)
        Me.Name = "ctlCross"
        Me.Size = New System.Drawing.Size(855, 457)
        Me.UltraExplorerBarContainerControl1.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.ebarNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ebarNavigator.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.txtHledani, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.cboMetoda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRezim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctlCross_Fill_Panel.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.cboMaxItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnImportInfo.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
