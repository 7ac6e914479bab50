<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Cross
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolsFind")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_popUp")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_tools")
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("CboFiltr")
        Dim ComboBoxTool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("CboMetoda")
        Dim TextBoxTool1 As Infragistics.Win.UltraWinToolbars.TextBoxTool = New Infragistics.Win.UltraWinToolbars.TextBoxTool("CboText")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vyhledat")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolsEdit")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("All_Colapse")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("All_Expand")
        Dim ComboBoxTool3 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("CboFiltr")
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ComboBoxTool4 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("CboMetoda")
        Dim ValueList2 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim TextBoxTool2 As Infragistics.Win.UltraWinToolbars.TextBoxTool = New Infragistics.Win.UltraWinToolbars.TextBoxTool("CboText")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vyhledat")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_popUp")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteConnection")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_tools")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("ImportInfo")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("All_Colapse")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("All_Expand")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ComboBoxTool5 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("CboFiltr")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vyhledat")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_tools")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Set_Nazev")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Set_Vyrobce")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Set_DruhyNazev")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteConnection")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Set_Nazev")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Set_DruhyNazev")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Set_Vyrobce")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("All_Expand")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("All_Colapse")
        Dim PopupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("ImportInfo")
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(CType(2, Infragistics.Win.UltraWinDock.DockedLocation), New System.Guid("44c431f5-bd56-494d-834b-68f7a946ec9d"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("1ca25ae4-cdd9-40b2-8df2-aeb284a5d352"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("44c431f5-bd56-494d-834b-68f7a946ec9d"), -1)
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("b023635d-841e-46d9-b240-54007a1f29e0"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("44c431f5-bd56-494d-834b-68f7a946ec9d"), -1)
        Me.Synaptic_Cross_Rozklad_Vlastni1 = New IxleZa.Cross.Synaptic_Cross_Rozklad_Vlastni()
        Me.Synaptic_Cross_Rozklad_Oem1 = New IxleZa.Cross.Synaptic_Cross_Rozklad_Oem()
        Me.pnImportInfo = New System.Windows.Forms.Panel()
        Me.LblUzivatel = New Ixleza.Controls.ILabel()
        Me.LblDatumImportu = New Ixleza.Controls.ILabel()
        Me.LblImport = New Ixleza.Controls.ILabel()
        Me.LblCislo = New Ixleza.Controls.ILabel()
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._PokusCross_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PokusCross_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PokusCross_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PokusCross_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me._Synaptic_CrossUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._Synaptic_CrossUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Synaptic_CrossUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Synaptic_CrossUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Synaptic_CrossAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.pnImportInfo.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Synaptic_Cross_Rozklad_Vlastni1
        '
        Me.Synaptic_Cross_Rozklad_Vlastni1.Location = New System.Drawing.Point(1, 17)
        Me.Synaptic_Cross_Rozklad_Vlastni1.Name = "Synaptic_Cross_Rozklad_Vlastni1"
        Me.Synaptic_Cross_Rozklad_Vlastni1.Size = New System.Drawing.Size(283, 402)
        Me.Synaptic_Cross_Rozklad_Vlastni1.TabIndex = 8
        '
        'Synaptic_Cross_Rozklad_Oem1
        '
        Me.Synaptic_Cross_Rozklad_Oem1.Location = New System.Drawing.Point(1, 17)
        Me.Synaptic_Cross_Rozklad_Oem1.Name = "Synaptic_Cross_Rozklad_Oem1"
        Me.Synaptic_Cross_Rozklad_Oem1.p_KartaID = -1
        Me.Synaptic_Cross_Rozklad_Oem1.p_TypCisla = IxleZa.Cross.Synaptic_Cross_Rozklad_Oem.crs_TypKarty.crs_Vlastni
        Me.Synaptic_Cross_Rozklad_Oem1.Size = New System.Drawing.Size(283, 404)
        Me.Synaptic_Cross_Rozklad_Oem1.TabIndex = 9
        '
        'pnImportInfo
        '
        Me.pnImportInfo.Controls.Add(Me.LblUzivatel)
        Me.pnImportInfo.Controls.Add(Me.LblDatumImportu)
        Me.pnImportInfo.Controls.Add(Me.LblImport)
        Me.pnImportInfo.Controls.Add(Me.LblCislo)
        Me.pnImportInfo.Location = New System.Drawing.Point(214, 220)
        Me.pnImportInfo.Name = "pnImportInfo"
        Me.pnImportInfo.Size = New System.Drawing.Size(258, 110)
        Me.pnImportInfo.TabIndex = 39
        Me.pnImportInfo.Visible = False
        '
        'LblUzivatel
        '
        Me.LblUzivatel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUzivatel.Location = New System.Drawing.Point(4, 88)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(250, 18)
        Me.LblUzivatel.TabIndex = 3
        Me.LblUzivatel.Text = "---"
        '
        'LblDatumImportu
        '
        Me.LblDatumImportu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDatumImportu.Location = New System.Drawing.Point(4, 66)
        Me.LblDatumImportu.Name = "LblDatumImportu"
        Me.LblDatumImportu.Size = New System.Drawing.Size(250, 18)
        Me.LblDatumImportu.TabIndex = 2
        Me.LblDatumImportu.Text = "---"
        '
        'LblImport
        '
        Me.LblImport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblImport.Location = New System.Drawing.Point(4, 26)
        Me.LblImport.Name = "LblImport"
        Me.LblImport.Size = New System.Drawing.Size(250, 36)
        Me.LblImport.TabIndex = 1
        Me.LblImport.Text = "---"
        '
        'LblCislo
        '
        Me.LblCislo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCislo.Location = New System.Drawing.Point(4, 4)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(250, 18)
        Me.LblCislo.TabIndex = 0
        Me.LblCislo.Text = "---"
        '
        'Grd
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mn_popUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Appearance = Appearance1
        Me.Grd.DisplayLayout.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.AllowMultiCellOperations = CType(0, Infragistics.Win.UltraWinGrid.AllowMultiCellOperation)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = CType(1, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutColMoving = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowMoving)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = CType(1, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing)
        Me.Grd.DisplayLayout.Override.BorderStyleCell = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleHeader = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleRow = CType(16, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleRowSelector = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.Grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grd.DisplayLayout.Override.CellPadding = 0
        Me.Grd.DisplayLayout.Override.CellSpacing = 0
        Me.Grd.DisplayLayout.Override.ColumnAutoSizeMode = CType(2, Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode)
        Appearance2.BackColor = System.Drawing.Color.Gainsboro
        Appearance2.BorderColor = System.Drawing.Color.Gainsboro
        Appearance2.BorderColor2 = System.Drawing.Color.Transparent
        Appearance2.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.ItalicAsString = "False"
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.HeaderAppearance = Appearance2
        Me.Grd.DisplayLayout.Override.HeaderStyle = CType(4, Infragistics.Win.HeaderStyle)
        Appearance3.BackColor = System.Drawing.Color.Azure
        Appearance3.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance3.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance3.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance3.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance3.BorderColor2 = System.Drawing.Color.Transparent
        Appearance3.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BorderColor = System.Drawing.Color.White
        Appearance4.BorderColor2 = System.Drawing.Color.Transparent
        Appearance4.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.RowAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance5.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Me.Grd.DisplayLayout.Override.RowSelectorAppearance = Appearance5
        Me.Grd.DisplayLayout.Override.RowSelectorStyle = CType(1, Infragistics.Win.HeaderStyle)
        Me.Grd.DisplayLayout.Override.RowSizing = CType(4, Infragistics.Win.UltraWinGrid.RowSizing)
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance6.BackColor = System.Drawing.Color.LightCyan
        Appearance6.BackColor2 = System.Drawing.Color.LightBlue
        Appearance6.BackColorAlpha = CType(1, Infragistics.Win.Alpha)
        Appearance6.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance6.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance6.BorderColor2 = System.Drawing.Color.White
        Appearance6.BorderColor3DBase = System.Drawing.Color.White
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.SelectedRowAppearance = Appearance6
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 28)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(488, 404)
        Me.Grd.TabIndex = 1
        Me.Grd.UpdateMode = CType(3, Infragistics.Win.UltraWinGrid.UpdateMode)
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = CType(3, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        PopupMenuTool1.InstanceProps.IsFirstInGroup = True
        ComboBoxTool1.InstanceProps.IsFirstInGroup = True
        ComboBoxTool1.InstanceProps.Width = 153
        ComboBoxTool2.InstanceProps.Width = 156
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, ComboBoxTool1, ComboBoxTool2, TextBoxTool1, ButtonTool1})
        UltraToolbar1.Text = "ToolsFind"
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar2.DockedRow = 0
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7})
        UltraToolbar2.Text = "ToolsEdit"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        ComboBoxTool3.SharedProps.Category = "Hledání"
        ComboBoxTool3.SharedProps.MinWidth = 150
        ComboBoxTool3.SharedProps.Width = 180
        ComboBoxTool3.ValueList = ValueList1
        ComboBoxTool4.SharedProps.Category = "Hledání"
        ComboBoxTool4.SharedProps.MinWidth = 150
        ComboBoxTool4.SharedProps.Width = 150
        ComboBoxTool4.ValueList = ValueList2
        TextBoxTool2.SharedProps.Category = "Hledání"
        TextBoxTool2.SharedProps.Spring = True
        TextBoxTool2.SharedProps.Width = 150
        Appearance7.Image = Global.IxleZa.Cross.My.Resources.Resources.Find_16
        ButtonTool8.SharedProps.AppearancesSmall.Appearance = Appearance7
        ButtonTool8.SharedProps.Caption = "Vyhledat"
        ButtonTool8.SharedProps.Category = "Hledání"
        Appearance8.Image = Global.IxleZa.Cross.My.Resources.Resources._New
        ButtonTool9.SharedProps.AppearancesSmall.Appearance = Appearance8
        ButtonTool9.SharedProps.Caption = "Nová"
        ButtonTool9.SharedProps.Category = "Editace"
        Appearance9.Image = Global.IxleZa.Cross.My.Resources.Resources.Edit
        ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance9
        ButtonTool10.SharedProps.Caption = "Otevřít"
        ButtonTool10.SharedProps.Category = "Editace"
        Appearance10.Image = Global.IxleZa.Cross.My.Resources.Resources.Delete
        ButtonTool11.SharedProps.AppearancesSmall.Appearance = Appearance10
        ButtonTool11.SharedProps.Caption = "Odstranit"
        ButtonTool11.SharedProps.Category = "Editace"
        Appearance11.Image = Global.IxleZa.Cross.My.Resources.Resources.Export
        ButtonTool12.SharedProps.AppearancesSmall.Appearance = Appearance11
        ButtonTool12.SharedProps.Caption = "Export"
        PopupMenuTool3.Settings.IsSideStripVisible = Infragistics.Win.DefaultableBoolean.[True]
        PopupMenuTool3.Settings.SideStripText = "Synaptic.Cross"
        PopupMenuTool3.Settings.SideStripWidth = 16
        PopupMenuTool3.SharedProps.Caption = "Možnosti"
        PopupMenuTool4.InstanceProps.IsFirstInGroup = True
        ButtonTool17.InstanceProps.IsFirstInGroup = True
        ButtonTool19.InstanceProps.IsFirstInGroup = True
        ComboBoxTool5.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, PopupMenuTool4, PopupControlContainerTool1, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ComboBoxTool5, ButtonTool21})
        Appearance12.Image = Global.IxleZa.Cross.My.Resources.Resources.Tool
        PopupMenuTool5.SharedProps.AppearancesSmall.Appearance = Appearance12
        PopupMenuTool5.SharedProps.Caption = "Nástroje"
        PopupMenuTool5.SharedProps.Category = "Nástroje"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool22, ButtonTool23, ButtonTool24})
        Appearance13.Image = Global.IxleZa.Cross.My.Resources.Resources.Delete
        ButtonTool25.SharedProps.AppearancesSmall.Appearance = Appearance13
        ButtonTool25.SharedProps.Caption = "Odstranit spojení"
        ButtonTool25.SharedProps.Category = "Editace"
        ButtonTool26.SharedProps.Caption = "Import"
        ButtonTool27.SharedProps.Caption = "Nastavit název"
        ButtonTool27.SharedProps.Category = "Nástroje"
        ButtonTool28.SharedProps.Caption = "Nastavit druhý název"
        ButtonTool28.SharedProps.Category = "Nástroje"
        ButtonTool28.SharedProps.Enabled = False
        ButtonTool29.SharedProps.Caption = "Nastavit výrobce"
        ButtonTool29.SharedProps.Category = "Nástroje"
        ButtonTool30.SharedProps.Caption = "Rozbalit vše"
        ButtonTool30.SharedProps.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        ButtonTool31.SharedProps.Caption = "Sbalit vše"
        ButtonTool31.SharedProps.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        PopupControlContainerTool2.AllowTearaway = True
        PopupControlContainerTool2.ControlName = "pnImportInfo"
        PopupControlContainerTool2.DropDownArrowStyle = CType(2, Infragistics.Win.UltraWinToolbars.DropDownArrowStyle)
        PopupControlContainerTool2.SharedProps.Caption = "Informace o vzniku"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ComboBoxTool3, ComboBoxTool4, TextBoxTool2, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, PopupMenuTool3, PopupMenuTool5, ButtonTool25, ButtonTool26, ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31, PopupControlContainerTool2})
        '
        '_PokusCross_Toolbars_Dock_Area_Top
        '
        Me._PokusCross_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PokusCross_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._PokusCross_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._PokusCross_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PokusCross_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._PokusCross_Toolbars_Dock_Area_Top.Name = "_PokusCross_Toolbars_Dock_Area_Top"
        Me._PokusCross_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(798, 28)
        Me._PokusCross_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_PokusCross_Toolbars_Dock_Area_Bottom
        '
        Me._PokusCross_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PokusCross_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._PokusCross_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._PokusCross_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PokusCross_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 450)
        Me._PokusCross_Toolbars_Dock_Area_Bottom.Name = "_PokusCross_Toolbars_Dock_Area_Bottom"
        Me._PokusCross_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(798, 28)
        Me._PokusCross_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_PokusCross_Toolbars_Dock_Area_Left
        '
        Me._PokusCross_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PokusCross_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._PokusCross_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._PokusCross_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PokusCross_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._PokusCross_Toolbars_Dock_Area_Left.Name = "_PokusCross_Toolbars_Dock_Area_Left"
        Me._PokusCross_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 422)
        Me._PokusCross_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_PokusCross_Toolbars_Dock_Area_Right
        '
        Me._PokusCross_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PokusCross_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._PokusCross_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._PokusCross_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PokusCross_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(798, 28)
        Me._PokusCross_Toolbars_Dock_Area_Right.Name = "_PokusCross_Toolbars_Dock_Area_Right"
        Me._PokusCross_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 422)
        Me._PokusCross_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 432)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.AxGridInfo1.Size = New System.Drawing.Size(488, 18)
        Me.AxGridInfo1.TabIndex = 24
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = True
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        '_Synaptic_CrossUnpinnedTabAreaLeft
        '
        Me._Synaptic_CrossUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._Synaptic_CrossUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_CrossUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 28)
        Me._Synaptic_CrossUnpinnedTabAreaLeft.Name = "_Synaptic_CrossUnpinnedTabAreaLeft"
        Me._Synaptic_CrossUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._Synaptic_CrossUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 422)
        Me._Synaptic_CrossUnpinnedTabAreaLeft.TabIndex = 29
        '
        'UltraDockManager1
        '
        Me.UltraDockManager1.DefaultGroupSettings.TabLocation = CType(4, Infragistics.Win.UltraWinDock.Location)
        Me.UltraDockManager1.DefaultGroupSettings.TabStyle = CType(10, Infragistics.Win.UltraWinTabs.TabStyle)
        Me.UltraDockManager1.DefaultPaneSettings.PaddingBottom = 1
        Me.UltraDockManager1.DefaultPaneSettings.PaddingLeft = 1
        Me.UltraDockManager1.DefaultPaneSettings.PaddingRight = 1
        Me.UltraDockManager1.DefaultPaneSettings.PaddingTop = 1
        DockAreaPane1.ChildPaneStyle = CType(2, Infragistics.Win.UltraWinDock.ChildPaneStyle)
        DockableControlPane1.Control = Me.Synaptic_Cross_Rozklad_Vlastni1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(316, 44, 254, 160)
        DockableControlPane1.Size = New System.Drawing.Size(285, 372)
        DockableControlPane1.Text = "Rozklad - vlastní čísla"
        DockableControlPane2.Control = Me.Synaptic_Cross_Rozklad_Oem1
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(158, 124, 200, 154)
        DockableControlPane2.Size = New System.Drawing.Size(285, 372)
        DockableControlPane2.Text = "Rozklad - čísla výrobců"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableControlPane2})
        DockAreaPane1.Size = New System.Drawing.Size(307, 422)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.UltraDockManager1.HostControl = Me
        Me.UltraDockManager1.LayoutStyle = CType(1, Infragistics.Win.UltraWinDock.DockAreaLayoutStyle)
        Me.UltraDockManager1.ShowMenuButton = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraDockManager1.SplitterBarWidth = 3
        Me.UltraDockManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Synaptic_CrossUnpinnedTabAreaRight
        '
        Me._Synaptic_CrossUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._Synaptic_CrossUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_CrossUnpinnedTabAreaRight.Location = New System.Drawing.Point(798, 28)
        Me._Synaptic_CrossUnpinnedTabAreaRight.Name = "_Synaptic_CrossUnpinnedTabAreaRight"
        Me._Synaptic_CrossUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._Synaptic_CrossUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 422)
        Me._Synaptic_CrossUnpinnedTabAreaRight.TabIndex = 30
        '
        '_Synaptic_CrossUnpinnedTabAreaTop
        '
        Me._Synaptic_CrossUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._Synaptic_CrossUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_CrossUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 28)
        Me._Synaptic_CrossUnpinnedTabAreaTop.Name = "_Synaptic_CrossUnpinnedTabAreaTop"
        Me._Synaptic_CrossUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._Synaptic_CrossUnpinnedTabAreaTop.Size = New System.Drawing.Size(798, 0)
        Me._Synaptic_CrossUnpinnedTabAreaTop.TabIndex = 31
        '
        '_Synaptic_CrossUnpinnedTabAreaBottom
        '
        Me._Synaptic_CrossUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._Synaptic_CrossUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_CrossUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 450)
        Me._Synaptic_CrossUnpinnedTabAreaBottom.Name = "_Synaptic_CrossUnpinnedTabAreaBottom"
        Me._Synaptic_CrossUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._Synaptic_CrossUnpinnedTabAreaBottom.Size = New System.Drawing.Size(798, 0)
        Me._Synaptic_CrossUnpinnedTabAreaBottom.TabIndex = 32
        '
        '_Synaptic_CrossAutoHideControl
        '
        Me._Synaptic_CrossAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_CrossAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_CrossAutoHideControl.Name = "_Synaptic_CrossAutoHideControl"
        Me._Synaptic_CrossAutoHideControl.Owner = Me.UltraDockManager1
        Me._Synaptic_CrossAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._Synaptic_CrossAutoHideControl.TabIndex = 33
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Right
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(488, 28)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.UltraDockManager1
        Me.WindowDockingArea1.Size = New System.Drawing.Size(310, 422)
        Me.WindowDockingArea1.TabIndex = 34
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Synaptic_Cross_Rozklad_Vlastni1)
        Me.DockableWindow1.Location = New System.Drawing.Point(4, 1)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(285, 420)
        Me.DockableWindow1.TabIndex = 44
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.Synaptic_Cross_Rozklad_Oem1)
        Me.DockableWindow2.Location = New System.Drawing.Point(-10000, 1)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.UltraDockManager1
        Me.DockableWindow2.Size = New System.Drawing.Size(285, 422)
        Me.DockableWindow2.TabIndex = 45
        '
        'Synaptic_Cross
        '
        Me.Controls.Add(Me._Synaptic_CrossAutoHideControl)
        Me.Controls.Add(Me.pnImportInfo)
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.AxGridInfo1)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._Synaptic_CrossUnpinnedTabAreaTop)
        Me.Controls.Add(Me._Synaptic_CrossUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._Synaptic_CrossUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._Synaptic_CrossUnpinnedTabAreaRight)
        Me.Controls.Add(Me._PokusCross_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._PokusCross_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._PokusCross_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._PokusCross_Toolbars_Dock_Area_Bottom)
        Me.Name = "Synaptic_Cross"
        Me.Size = New System.Drawing.Size(798, 478)
        Me.pnImportInfo.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _PokusCross_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _PokusCross_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _PokusCross_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _PokusCross_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Synaptic_Cross_Rozklad_Oem1 As IxleZa.Cross.Synaptic_Cross_Rozklad_Oem
    Friend WithEvents Synaptic_Cross_Rozklad_Vlastni1 As IxleZa.Cross.Synaptic_Cross_Rozklad_Vlastni
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents _Synaptic_CrossUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_CrossUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_CrossUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_CrossUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_CrossAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents pnImportInfo As System.Windows.Forms.Panel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents LblImport As Ixleza.Controls.ILabel
    Friend WithEvents LblDatumImportu As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
End Class
