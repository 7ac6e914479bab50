<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Zaloha_DPHDoklady
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Zaloha_DPHDoklady))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim vzhled1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("vzhled")
        Dim mnPopUp1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim Edit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Add1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Delete1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Export1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim LabelTool1_1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim Aktualizovat1_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Edit1_2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ApprUni_Tlacitka As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Delete1_2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim mnPopUp1_1_2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim Edit1_1_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Add1_1_2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Delete1_1_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Predkontace1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Predkontace")
        Dim Export1_1_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Aktualizovat1_1_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Aktualizovat1_2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Export1_2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Predkontace1_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Predkontace")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim mn_PopUp_Predkontace1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp_Predkontace")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Set_Ucet_ZD_MD1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Set_Ucet_ZD_MD")
        Dim Set_Ucet_ZD_DL1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Set_Ucet_ZD_DL")
        Dim Set_Ucet_DPH_MD1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Set_Ucet_DPH_MD")
        Dim Set_Ucet_DPH_DL1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Set_Ucet_DPH_DL")
        Dim Add1_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool1_1_1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim vzhled11 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("vzhled")
        Me.pn_Polozky = New System.Windows.Forms.Panel()
        Me.CtlVzhled1 = New Core.ctlVzhled()
        Me.Grd = New Core.IxleZaGrid()
        Me.ImgZamek = New System.Windows.Forms.PictureBox()
        Me.Img_Green = New System.Windows.Forms.PictureBox()
        Me.Img_Red = New System.Windows.Forms.PictureBox()
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.pn_Polozky.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgZamek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Img_Green, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Img_Red, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pn_Polozky
        '
        Me.pn_Polozky.Controls.Add(Me.CtlVzhled1)
        Me.pn_Polozky.Controls.Add(Me.Grd)
        Me.pn_Polozky.Controls.Add(Me.ImgZamek)
        Me.pn_Polozky.Controls.Add(Me.Img_Green)
        Me.pn_Polozky.Controls.Add(Me.Img_Red)
        Me.pn_Polozky.Controls.Add(Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Bottom)
        Me.pn_Polozky.Controls.Add(Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Left)
        Me.pn_Polozky.Controls.Add(Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Right)
        Me.pn_Polozky.Controls.Add(Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Top)
        Me.pn_Polozky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pn_Polozky.Location = New System.Drawing.Point(0, 0)
        Me.pn_Polozky.Name = "pn_Polozky"
        Me.pn_Polozky.Size = New System.Drawing.Size(602, 386)
        Me.pn_Polozky.TabIndex = 243
        '
        'CtlVzhled1
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.BackColor2 = System.Drawing.Color.Transparent
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance13.BorderColor = System.Drawing.Color.Transparent
        Appearance13.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance13.FontData.SizeInPoints = 8.0!
        Appearance13.Image = resources.GetObject("Appearance1.Image")
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.TextVAlignAsString = "Middle"
        Me.CtlVzhled1.Appearance = Appearance13
        Me.CtlVzhled1.BackColor = System.Drawing.Color.Transparent
        Me.CtlVzhled1.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.CtlVzhled1.Grid = Nothing
        Me.CtlVzhled1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.CtlVzhled1.HiddenColumns = ""
        Me.CtlVzhled1.Location = New System.Drawing.Point(114, 116)
        Me.CtlVzhled1.Name = "CtlVzhled1"
        Me.CtlVzhled1.Size = New System.Drawing.Size(75, 22)
        Me.CtlVzhled1.TabIndex = 258
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mnPopUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 25)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        Me.Grd.SetDataReadOnly = True
        Me.Grd.Size = New System.Drawing.Size(602, 361)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 234
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        'ImgZamek
        '
        Me.ImgZamek.Image = CType(resources.GetObject("ImgZamek.Image"), System.Drawing.Image)
        Me.ImgZamek.Location = New System.Drawing.Point(184, 108)
        Me.ImgZamek.Name = "ImgZamek"
        Me.ImgZamek.Size = New System.Drawing.Size(78, 30)
        Me.ImgZamek.TabIndex = 253
        Me.ImgZamek.TabStop = False
        Me.ImgZamek.Visible = False
        '
        'Img_Green
        '
        Me.Img_Green.Image = CType(resources.GetObject("Img_Green.Image"), System.Drawing.Image)
        Me.Img_Green.Location = New System.Drawing.Point(90, 150)
        Me.Img_Green.Name = "Img_Green"
        Me.Img_Green.Size = New System.Drawing.Size(38, 18)
        Me.Img_Green.TabIndex = 3
        Me.Img_Green.TabStop = False
        Me.Img_Green.Visible = False
        '
        'Img_Red
        '
        Me.Img_Red.Image = CType(resources.GetObject("Img_Red.Image"), System.Drawing.Image)
        Me.Img_Red.Location = New System.Drawing.Point(86, 182)
        Me.Img_Red.Name = "Img_Red"
        Me.Img_Red.Size = New System.Drawing.Size(40, 26)
        Me.Img_Red.TabIndex = 0
        Me.Img_Red.TabStop = False
        Me.Img_Red.Visible = False
        '
        '_AX_Kontakty_Telefony_Toolbars_Dock_Area_Bottom
        '
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 386)
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Bottom.Name = "_AX_Kontakty_Telefony_Toolbars_Dock_Area_Bottom"
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(602, 0)
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.LockToolbars = True
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        vzhled1.ControlName = "CtlVzhled1"
        vzhled1.InstanceProps.Width = 75
        mnPopUp1.InstanceProps.IsFirstInGroup = True
        Edit1.InstanceProps.IsFirstInGroup = True
        Add1.InstanceProps.IsFirstInGroup = True
        Export1.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {vzhled1, mnPopUp1, Edit1, Add1, Delete1, Export1, LabelTool1_1, Aktualizovat1_1})
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        ApprUni_Tlacitka.Image = My.Resources.Resources.Edit
        Edit1_2.SharedPropsInternal.AppearancesSmall.Appearance = ApprUni_Tlacitka
        Edit1_2.SharedPropsInternal.Caption = "Otevřít"
        Edit1_2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F6
        Edit1_2.SharedPropsInternal.Tag = "<LS:206#>"
        Appearance16.Image = My.Resources.Resources.close_16_a
        Delete1_2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        Delete1_2.SharedPropsInternal.Caption = "Odstranit"
        Delete1_2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F8
        Delete1_2.SharedPropsInternal.Tag = "<LS:207#>"
        mnPopUp1_1_2.SharedPropsInternal.Caption = "Možnosti"
        mnPopUp1_1_2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Add1_1_2.InstanceProps.IsFirstInGroup = True
        Predkontace1.InstanceProps.IsFirstInGroup = True
        Export1_1_1.InstanceProps.IsFirstInGroup = True
        Aktualizovat1_1_1.InstanceProps.IsFirstInGroup = True
        mnPopUp1_1_2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Edit1_1_1, Add1_1_2, Delete1_1_1, Predkontace1, Export1_1_1, Aktualizovat1_1_1})
        Appearance20.Image = My.Resources.Resources.Refresh_16
        Aktualizovat1_2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance20
        Aktualizovat1_2.SharedPropsInternal.Caption = "Aktualizovat"
        Aktualizovat1_2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Aktualizovat1_2.SharedPropsInternal.Tag = "<LS:208#>"
        Appearance23.Image = My.Resources.Resources.Save_Move_Up
        Export1_2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        Export1_2.SharedPropsInternal.Caption = "Export"
        Export1_2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Export1_2.SharedPropsInternal.Tag = "<LS:209#>"
        Appearance4.Image = My.Resources.Resources.Book_Dictionary
        Predkontace1_1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        Predkontace1_1.SharedPropsInternal.Caption = "Předkontace"
        Predkontace1_1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F3
        Predkontace1_1.SharedPropsInternal.Tag = "<LS:210#>"
        Appearance9.Image = My.Resources.Resources.Tool_48
        mn_PopUp_Predkontace1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        mn_PopUp_Predkontace1.SharedPropsInternal.Caption = "Předkontace"
        mn_PopUp_Predkontace1.SharedPropsInternal.Tag = "<LS:211#>"
        Set_Ucet_ZD_MD1.SharedPropsInternal.Caption = "Nastavit účet MD - základ daně"
        Set_Ucet_ZD_MD1.SharedPropsInternal.Tag = "<LS:212#>"
        Set_Ucet_ZD_DL1.SharedPropsInternal.Caption = "Nastavit účet DL - základ daně"
        Set_Ucet_ZD_DL1.SharedPropsInternal.Tag = "<LS:213#>"
        Set_Ucet_DPH_MD1.SharedPropsInternal.Caption = "Nastavit účet MD - DPH"
        Set_Ucet_DPH_MD1.SharedPropsInternal.Tag = "<LS:214#>"
        Set_Ucet_DPH_DL1.SharedPropsInternal.Caption = "Nastavit účet DL - DPH"
        Set_Ucet_DPH_DL1.SharedPropsInternal.Tag = "<LS:215#>"
        Appearance15.Image = My.Resources.Resources._New
        Add1_1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        Add1_1.SharedPropsInternal.Caption = "Nový"
        Add1_1.SharedPropsInternal.Tag = "<LS:216#>"
        LabelTool1_1_1.SharedPropsInternal.Spring = True
        vzhled11.ControlName = "CtlVzhled1"
        vzhled11.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        vzhled11.SharedPropsInternal.Width = 75
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Edit1_2, Delete1_2, mnPopUp1_1_2, Aktualizovat1_2, Export1_2, Predkontace1_1, mn_PopUp_Predkontace1, Set_Ucet_ZD_MD1, Set_Ucet_ZD_DL1, Set_Ucet_DPH_MD1, Set_Ucet_DPH_DL1, Add1_1, LabelTool1_1_1, vzhled11})
        '
        '_AX_Kontakty_Telefony_Toolbars_Dock_Area_Left
        '
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Left.Name = "_AX_Kontakty_Telefony_Toolbars_Dock_Area_Left"
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 361)
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AX_Kontakty_Telefony_Toolbars_Dock_Area_Right
        '
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(602, 25)
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Right.Name = "_AX_Kontakty_Telefony_Toolbars_Dock_Area_Right"
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 361)
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AX_Kontakty_Telefony_Toolbars_Dock_Area_Top
        '
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Top.Name = "_AX_Kontakty_Telefony_Toolbars_Dock_Area_Top"
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(602, 25)
        Me._AX_Kontakty_Telefony_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Zaloha_DPHDoklady
        '
        Me.Controls.Add(Me.pn_Polozky)
        Me.Name = "Zaloha_DPHDoklady"
        Me.Size = New System.Drawing.Size(602, 386)
        Me.pn_Polozky.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgZamek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Img_Green, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Img_Red, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pn_Polozky As System.Windows.Forms.Panel
    Friend WithEvents ImgZamek As System.Windows.Forms.PictureBox
    Friend WithEvents Img_Green As System.Windows.Forms.PictureBox
    Friend WithEvents Img_Red As System.Windows.Forms.PictureBox
    Friend WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents _AX_Kontakty_Telefony_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_Kontakty_Telefony_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_Kontakty_Telefony_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AX_Kontakty_Telefony_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents CtlVzhled1 As Core.ctlVzhled
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
End Class
