<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Graf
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook2 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook3 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook4 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook5 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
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
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("699878ec-518b-457c-bd6c-4741a939baa4"))
        Dim DockableGroupPane1 As Infragistics.Win.UltraWinDock.DockableGroupPane = New Infragistics.Win.UltraWinDock.DockableGroupPane(New System.Guid("02e4026b-8d6e-4c5f-959d-ced76e9bb9ec"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("699878ec-518b-457c-bd6c-4741a939baa4"), -1)
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("f52ad6aa-2110-483e-9f06-f7d039505108"), New System.Guid("1476f752-9a2f-48cf-bac2-6998931a7908"), 0, New System.Guid("02e4026b-8d6e-4c5f-959d-ced76e9bb9ec"), 1)
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("344840ac-62f0-425e-bb2e-8f093ae32f16"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("02e4026b-8d6e-4c5f-959d-ced76e9bb9ec"), -1)
        Dim DockableControlPane3 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("55510fb4-715c-44d1-bf10-04d5f1f0cb20"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("02e4026b-8d6e-4c5f-959d-ced76e9bb9ec"), -1)
        Dim DockableControlPane4 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("79627874-923d-4a81-b6a0-84b33beee129"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("02e4026b-8d6e-4c5f-959d-ced76e9bb9ec"), -1)
        Dim DockableGroupPane2 As Infragistics.Win.UltraWinDock.DockableGroupPane = New Infragistics.Win.UltraWinDock.DockableGroupPane(New System.Guid("1feb04d5-2909-40f6-b0d9-fc68a6487617"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("699878ec-518b-457c-bd6c-4741a939baa4"), -1)
        Dim DockableControlPane5 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("a5021002-3e29-4590-801b-4531d6c98e3e"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("1feb04d5-2909-40f6-b0d9-fc68a6487617"), -1)
        Dim DockableControlPane6 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("eb30bc8d-4092-4bfa-a0da-360f13a8ddf6"), New System.Guid("26049513-6e13-4d5c-9a84-a62eefa2fdfb"), -1, New System.Guid("1feb04d5-2909-40f6-b0d9-fc68a6487617"), 0)
        Dim DockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.Floating, New System.Guid("1476f752-9a2f-48cf-bac2-6998931a7908"))
        Dim DockAreaPane3 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.Floating, New System.Guid("26049513-6e13-4d5c-9a84-a62eefa2fdfb"))
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SwapCols")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popup")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SwapCols")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popup")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SwapCols")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.pn_Nastaveni = New System.Windows.Forms.Panel()
        Me.UltraColorPicker2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.UltraColorPicker1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.CboChartType = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboBarvy = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.USZoom = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.USAlpha = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblStupne3 = New Ixleza.Controls.ILabel()
        Me.LblStupne2 = New Ixleza.Controls.ILabel()
        Me.LblStupne1 = New Ixleza.Controls.ILabel()
        Me.SB3 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.SB2 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.SB1 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ChkOsaZ = New Ixleza.Controls.IStandardCheckBox()
        Me.ChkOsaY = New Ixleza.Controls.IStandardCheckBox()
        Me.ChkOsaX = New Ixleza.Controls.IStandardCheckBox()
        Me.pnInfo = New System.Windows.Forms.Panel()
        Me.InfHodnota = New Ixleza.Controls.ILabel()
        Me.infRadek = New Ixleza.Controls.ILabel()
        Me.UltraGrid1 = New Core.IxleZaGrid()
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._Synaptic_GrafyUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Synaptic_GrafyUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Synaptic_GrafyUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Synaptic_GrafyUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Synaptic_GrafyAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow4 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow5 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow6 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea3 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.WindowDockingArea4 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.UC = New Infragistics.Win.UltraWinChart.UltraChart()
        Me._Graf_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Graf_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Graf_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Graf_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.pn_Nastaveni.SuspendLayout()
        CType(Me.UltraColorPicker2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraColorPicker1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboChartType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboBarvy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.USZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.USAlpha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.SB3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SB2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SB1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.pnInfo.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockableWindow2.SuspendLayout()
        Me.DockableWindow3.SuspendLayout()
        Me.DockableWindow4.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow5.SuspendLayout()
        Me.DockableWindow6.SuspendLayout()
        CType(Me.UC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pn_Nastaveni
        '
        Me.pn_Nastaveni.BackColor = System.Drawing.Color.White
        Me.pn_Nastaveni.Controls.Add(Me.UltraColorPicker2)
        Me.pn_Nastaveni.Controls.Add(Me.UltraColorPicker1)
        Me.pn_Nastaveni.Controls.Add(Me.Label9)
        Me.pn_Nastaveni.Controls.Add(Me.Label8)
        Me.pn_Nastaveni.Controls.Add(Me.Label1)
        Me.pn_Nastaveni.Controls.Add(Me.CboChartType)
        Me.pn_Nastaveni.Controls.Add(Me.CboBarvy)
        Me.pn_Nastaveni.Controls.Add(Me.Label7)
        Me.pn_Nastaveni.Location = New System.Drawing.Point(0, 20)
        Me.pn_Nastaveni.Name = "pn_Nastaveni"
        Me.pn_Nastaveni.Size = New System.Drawing.Size(266, 69)
        Me.pn_Nastaveni.TabIndex = 42
        '
        'UltraColorPicker2
        '
        Me.UltraColorPicker2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.UltraColorPicker2.Appearance = Appearance1
        Me.UltraColorPicker2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraColorPicker2.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.UltraColorPicker2.Location = New System.Drawing.Point(221, 46)
        Me.UltraColorPicker2.Name = "UltraColorPicker2"
        Me.UltraColorPicker2.Size = New System.Drawing.Size(41, 19)
        Me.UltraColorPicker2.TabIndex = 51
        Me.UltraColorPicker2.Text = "Control"
        Me.UltraColorPicker2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraColorPicker1
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.UltraColorPicker1.Appearance = Appearance2
        Me.UltraColorPicker1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraColorPicker1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.UltraColorPicker1.Location = New System.Drawing.Point(92, 46)
        Me.UltraColorPicker1.Name = "UltraColorPicker1"
        Me.UltraColorPicker1.Size = New System.Drawing.Size(41, 19)
        Me.UltraColorPicker1.TabIndex = 50
        Me.UltraColorPicker1.Text = "Control"
        Me.UltraColorPicker1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance3
        Me.Label9.Location = New System.Drawing.Point(146, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 18)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "Barva 2 :"
        '
        'Label8
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance4
        Me.Label8.Location = New System.Drawing.Point(2, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 18)
        Me.Label8.TabIndex = 48
        Me.Label8.Text = "Barva 1 :"
        '
        'Label1
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance5
        Me.Label1.Location = New System.Drawing.Point(2, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Typ grafu :"
        '
        'CboChartType
        '
        Me.CboChartType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.CboChartType.Appearance = Appearance6
        Me.CboChartType.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboChartType.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboChartType.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboChartType.Location = New System.Drawing.Point(92, 2)
        Me.CboChartType.Name = "CboChartType"
        Me.CboChartType.Size = New System.Drawing.Size(170, 19)
        Me.CboChartType.TabIndex = 24
        Me.CboChartType.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboBarvy
        '
        Me.CboBarvy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.CboBarvy.Appearance = Appearance7
        Me.CboBarvy.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboBarvy.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboBarvy.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboBarvy.Location = New System.Drawing.Point(92, 24)
        Me.CboBarvy.Name = "CboBarvy"
        Me.CboBarvy.Size = New System.Drawing.Size(170, 19)
        Me.CboBarvy.TabIndex = 47
        Me.CboBarvy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label7
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance8
        Me.Label7.Location = New System.Drawing.Point(2, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 20)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "Barevný model :"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.USZoom)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.USAlpha)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 20)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(266, 69)
        Me.Panel2.TabIndex = 35
        '
        'USZoom
        '
        Me.USZoom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.USZoom.Location = New System.Drawing.Point(76, 26)
        Me.USZoom.Name = "USZoom"
        Me.USZoom.NonAutoSize = New System.Drawing.Size(102, 22)
        Me.USZoom.ScrollBarInfo.Enabled = True
        Me.USZoom.ScrollBarInfo.Maximum = 250
        Me.USZoom.ScrollBarInfo.Minimum = 1
        ScrollBarLook1.ScrollBarArrowStyle = CType(2, Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle)
        Me.USZoom.ScrollBarInfo.ScrollBarLook = ScrollBarLook1
        Me.USZoom.ScrollBarInfo.SetFocusOnClick = True
        Me.USZoom.ScrollBarInfo.Value = 1
        Me.USZoom.ScrollBarInfo.ViewStyle = CType(4, Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle)
        Me.USZoom.Size = New System.Drawing.Size(185, 20)
        Me.USZoom.TabIndex = 43
        '
        'Label6
        '
        Appearance9.TextHAlignAsString = "Left"
        Me.Label6.Appearance = Appearance9
        Me.Label6.Location = New System.Drawing.Point(2, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 18)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "Zoom :"
        '
        'USAlpha
        '
        Me.USAlpha.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.USAlpha.Location = New System.Drawing.Point(76, 4)
        Me.USAlpha.Name = "USAlpha"
        Me.USAlpha.NonAutoSize = New System.Drawing.Size(102, 22)
        Me.USAlpha.ScrollBarInfo.Enabled = True
        Me.USAlpha.ScrollBarInfo.Maximum = 249
        Me.USAlpha.ScrollBarInfo.Minimum = 1
        ScrollBarLook2.ScrollBarArrowStyle = CType(2, Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle)
        Me.USAlpha.ScrollBarInfo.ScrollBarLook = ScrollBarLook2
        Me.USAlpha.ScrollBarInfo.SetFocusOnClick = True
        Me.USAlpha.ScrollBarInfo.Value = 1
        Me.USAlpha.ScrollBarInfo.ViewStyle = CType(4, Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle)
        Me.USAlpha.Size = New System.Drawing.Size(185, 20)
        Me.USAlpha.TabIndex = 41
        '
        'Label5
        '
        Appearance10.TextHAlignAsString = "Left"
        Me.Label5.Appearance = Appearance10
        Me.Label5.Location = New System.Drawing.Point(2, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 20)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "Průhlednost :"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.LblStupne3)
        Me.Panel1.Controls.Add(Me.LblStupne2)
        Me.Panel1.Controls.Add(Me.LblStupne1)
        Me.Panel1.Controls.Add(Me.SB3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.SB2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.SB1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(0, 20)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(266, 69)
        Me.Panel1.TabIndex = 44
        '
        'LblStupne3
        '
        Me.LblStupne3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.TextHAlignAsString = "Left"
        Me.LblStupne3.Appearance = Appearance11
        Me.LblStupne3.Location = New System.Drawing.Point(225, 44)
        Me.LblStupne3.Name = "LblStupne3"
        Me.LblStupne3.Size = New System.Drawing.Size(38, 20)
        Me.LblStupne3.TabIndex = 40
        Me.LblStupne3.Text = "---"
        '
        'LblStupne2
        '
        Me.LblStupne2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.TextHAlignAsString = "Left"
        Me.LblStupne2.Appearance = Appearance12
        Me.LblStupne2.Location = New System.Drawing.Point(225, 26)
        Me.LblStupne2.Name = "LblStupne2"
        Me.LblStupne2.Size = New System.Drawing.Size(38, 16)
        Me.LblStupne2.TabIndex = 39
        Me.LblStupne2.Text = "---"
        '
        'LblStupne1
        '
        Me.LblStupne1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.TextHAlignAsString = "Left"
        Me.LblStupne1.Appearance = Appearance13
        Me.LblStupne1.Location = New System.Drawing.Point(225, 4)
        Me.LblStupne1.Name = "LblStupne1"
        Me.LblStupne1.Size = New System.Drawing.Size(38, 20)
        Me.LblStupne1.TabIndex = 38
        Me.LblStupne1.Text = "---"
        '
        'SB3
        '
        Me.SB3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SB3.Location = New System.Drawing.Point(64, 44)
        Me.SB3.Name = "SB3"
        Me.SB3.NonAutoSize = New System.Drawing.Size(102, 22)
        Me.SB3.ScrollBarInfo.Enabled = True
        Me.SB3.ScrollBarInfo.Maximum = 180
        ScrollBarLook3.ScrollBarArrowStyle = CType(2, Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle)
        Me.SB3.ScrollBarInfo.ScrollBarLook = ScrollBarLook3
        Me.SB3.ScrollBarInfo.SetFocusOnClick = True
        Me.SB3.ScrollBarInfo.ViewStyle = CType(4, Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle)
        Me.SB3.Size = New System.Drawing.Size(159, 20)
        Me.SB3.TabIndex = 36
        '
        'Label4
        '
        Appearance14.TextHAlignAsString = "Left"
        Me.Label4.Appearance = Appearance14
        Me.Label4.Location = New System.Drawing.Point(2, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 18)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "Rotace Z :"
        '
        'SB2
        '
        Me.SB2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SB2.Location = New System.Drawing.Point(64, 24)
        Me.SB2.Name = "SB2"
        Me.SB2.NonAutoSize = New System.Drawing.Size(102, 22)
        Me.SB2.ScrollBarInfo.Enabled = True
        Me.SB2.ScrollBarInfo.Maximum = 180
        ScrollBarLook4.ScrollBarArrowStyle = CType(2, Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle)
        Me.SB2.ScrollBarInfo.ScrollBarLook = ScrollBarLook4
        Me.SB2.ScrollBarInfo.SetFocusOnClick = True
        Me.SB2.ScrollBarInfo.ViewStyle = CType(4, Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle)
        Me.SB2.Size = New System.Drawing.Size(159, 20)
        Me.SB2.TabIndex = 34
        '
        'Label3
        '
        Appearance15.TextHAlignAsString = "Left"
        Me.Label3.Appearance = Appearance15
        Me.Label3.Location = New System.Drawing.Point(2, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 18)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Rotace Y :"
        '
        'SB1
        '
        Me.SB1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SB1.Location = New System.Drawing.Point(64, 4)
        Me.SB1.Name = "SB1"
        Me.SB1.NonAutoSize = New System.Drawing.Size(102, 22)
        Me.SB1.ScrollBarInfo.Enabled = True
        Me.SB1.ScrollBarInfo.Maximum = 180
        ScrollBarLook5.ScrollBarArrowStyle = CType(2, Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle)
        Me.SB1.ScrollBarInfo.ScrollBarLook = ScrollBarLook5
        Me.SB1.ScrollBarInfo.SetFocusOnClick = True
        Me.SB1.ScrollBarInfo.ViewStyle = CType(4, Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle)
        Me.SB1.Size = New System.Drawing.Size(159, 20)
        Me.SB1.TabIndex = 32
        '
        'Label2
        '
        Appearance16.TextHAlignAsString = "Left"
        Me.Label2.Appearance = Appearance16
        Me.Label2.Location = New System.Drawing.Point(2, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 20)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Rotace X :"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.ChkOsaZ)
        Me.Panel3.Controls.Add(Me.ChkOsaY)
        Me.Panel3.Controls.Add(Me.ChkOsaX)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 20)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(266, 69)
        Me.Panel3.TabIndex = 45
        '
        'ChkOsaZ
        '
        Me.ChkOsaZ.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ChkOsaZ.Location = New System.Drawing.Point(149, 7)
        Me.ChkOsaZ.Name = "ChkOsaZ"
        Me.ChkOsaZ.Size = New System.Drawing.Size(66, 24)
        Me.ChkOsaZ.TabIndex = 2
        Me.ChkOsaZ.Text = "Osa Z"
        '
        'ChkOsaY
        '
        Me.ChkOsaY.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ChkOsaY.Location = New System.Drawing.Point(83, 7)
        Me.ChkOsaY.Name = "ChkOsaY"
        Me.ChkOsaY.Size = New System.Drawing.Size(60, 24)
        Me.ChkOsaY.TabIndex = 1
        Me.ChkOsaY.Text = "Osa Y"
        '
        'ChkOsaX
        '
        Me.ChkOsaX.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ChkOsaX.Location = New System.Drawing.Point(16, 7)
        Me.ChkOsaX.Name = "ChkOsaX"
        Me.ChkOsaX.Size = New System.Drawing.Size(61, 24)
        Me.ChkOsaX.TabIndex = 0
        Me.ChkOsaX.Text = "Osa X"
        '
        'pnInfo
        '
        Me.pnInfo.BackColor = System.Drawing.Color.White
        Me.pnInfo.Controls.Add(Me.InfHodnota)
        Me.pnInfo.Controls.Add(Me.infRadek)
        Me.pnInfo.Location = New System.Drawing.Point(0, 20)
        Me.pnInfo.Name = "pnInfo"
        Me.pnInfo.Size = New System.Drawing.Size(439, 69)
        Me.pnInfo.TabIndex = 45
        '
        'InfHodnota
        '
        Me.InfHodnota.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfHodnota.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.InfHodnota.Location = New System.Drawing.Point(0, 24)
        Me.InfHodnota.Name = "InfHodnota"
        Me.InfHodnota.Size = New System.Drawing.Size(439, 22)
        Me.InfHodnota.TabIndex = 2
        Me.InfHodnota.Text = "Umístěte kurzor myši nad hodnotu grafu, která Vás zajímá."
        '
        'infRadek
        '
        Me.infRadek.Dock = System.Windows.Forms.DockStyle.Top
        Me.infRadek.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.infRadek.Location = New System.Drawing.Point(0, 0)
        Me.infRadek.Name = "infRadek"
        Me.infRadek.Size = New System.Drawing.Size(439, 24)
        Me.infRadek.TabIndex = 0
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Cursor = System.Windows.Forms.Cursors.Default
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.FontData.Name = "Tahoma"
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance17
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGrid1.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.UltraGrid1.DisplayLayout.Override.AllowRowLayoutCellSizing = CType(1, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Me.UltraGrid1.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing)
        Me.UltraGrid1.DisplayLayout.Override.AllowRowLayoutColMoving = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowMoving)
        Me.UltraGrid1.DisplayLayout.Override.AllowRowLayoutLabelSizing = CType(1, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Me.UltraGrid1.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing)
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = CType(16, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleTemplateAddRow = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGrid1.DisplayLayout.Override.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.UltraGrid1.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Me.UltraGrid1.DisplayLayout.Override.CellSpacing = 0
        Me.UltraGrid1.DisplayLayout.Override.ColumnAutoSizeMode = CType(2, Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode)
        Appearance18.BackColor = System.Drawing.Color.Gainsboro
        Appearance18.BorderColor = System.Drawing.Color.Gainsboro
        Appearance18.BorderColor2 = System.Drawing.Color.Transparent
        Appearance18.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance18.FontData.BoldAsString = "False"
        Appearance18.FontData.ItalicAsString = "False"
        Appearance18.FontData.Name = "Tahoma"
        Appearance18.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance18
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = CType(4, Infragistics.Win.HeaderStyle)
        Appearance19.BackColor = System.Drawing.Color.Azure
        Appearance19.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance19.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance19.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance19.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance19.BorderColor2 = System.Drawing.Color.Transparent
        Appearance19.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.White
        Appearance20.BorderColor = System.Drawing.Color.White
        Appearance20.BorderColor2 = System.Drawing.Color.Transparent
        Appearance20.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.Color.White
        Appearance21.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance21.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorAppearance = Appearance21
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorStyle = CType(1, Infragistics.Win.HeaderStyle)
        Me.UltraGrid1.DisplayLayout.Override.RowSizing = CType(4, Infragistics.Win.UltraWinGrid.RowSizing)
        Me.UltraGrid1.DisplayLayout.Override.RowSpacingAfter = 0
        Me.UltraGrid1.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance22.BackColor = System.Drawing.Color.LightCyan
        Appearance22.BackColor2 = System.Drawing.Color.LightBlue
        Appearance22.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance22.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance22.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance22.BorderColor2 = System.Drawing.Color.White
        Appearance22.BorderColor3DBase = System.Drawing.Color.White
        Appearance22.FontData.Name = "Tahoma"
        Appearance22.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.Color.White
        Me.UltraGrid1.DisplayLayout.Override.SummaryFooterAppearance = Appearance23
        Appearance24.BackColor = System.Drawing.Color.White
        Me.UltraGrid1.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.Color.White
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.FontData.Name = "Tahoma"
        Me.UltraGrid1.DisplayLayout.Override.SummaryValueAppearance = Appearance25
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 20)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(439, 69)
        Me.UltraGrid1.TabIndex = 44
        Me.UltraGrid1.UpdateMode = CType(3, Infragistics.Win.UltraWinGrid.UpdateMode)
        '
        'UltraDockManager1
        '
        DockAreaPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.HorizontalSplit
        DockAreaPane1.DockedBefore = New System.Guid("1476f752-9a2f-48cf-bac2-6998931a7908")
        DockableGroupPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        DockableControlPane1.Control = Me.pn_Nastaveni
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(264, 262, 212, 122)
        DockableControlPane1.Size = New System.Drawing.Size(266, 93)
        DockableControlPane1.Text = "Nastavení grafu"
        DockableControlPane2.Control = Me.Panel2
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(0, 92, 710, 72)
        DockableControlPane2.Size = New System.Drawing.Size(266, 93)
        DockableControlPane2.Text = "Zoom a průhlednost"
        DockableControlPane3.Control = Me.Panel1
        DockableControlPane3.OriginalControlBounds = New System.Drawing.Rectangle(306, 260, 104, 54)
        DockableControlPane3.Size = New System.Drawing.Size(266, 93)
        DockableControlPane3.Text = "3D rotace"
        DockableControlPane4.Control = Me.Panel3
        DockableControlPane4.OriginalControlBounds = New System.Drawing.Rectangle(0, 118, 710, 73)
        DockableControlPane4.Size = New System.Drawing.Size(266, 93)
        DockableControlPane4.Text = "Auto rotace"
        DockableGroupPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableControlPane2, DockableControlPane3, DockableControlPane4})
        DockableGroupPane1.Size = New System.Drawing.Size(265, 113)
        DockableGroupPane2.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        DockableControlPane5.Control = Me.pnInfo
        DockableControlPane5.OriginalControlBounds = New System.Drawing.Rectangle(295, 351, 233, 80)
        DockableControlPane5.Size = New System.Drawing.Size(439, 93)
        DockableControlPane5.Text = "Aktivní bod grafu"
        DockableControlPane6.Control = Me.UltraGrid1
        DockableControlPane6.OriginalControlBounds = New System.Drawing.Rectangle(3, 85, 217, 119)
        DockableControlPane6.Size = New System.Drawing.Size(439, 93)
        DockableControlPane6.Text = "Data grafu"
        DockableGroupPane2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane5, DockableControlPane6})
        DockableGroupPane2.Size = New System.Drawing.Size(439, 113)
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableGroupPane1, DockableGroupPane2})
        DockAreaPane1.SelectedTabIndex = 1
        DockAreaPane1.Size = New System.Drawing.Size(710, 113)
        DockAreaPane2.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.HorizontalSplit
        DockAreaPane2.DockedBefore = New System.Guid("26049513-6e13-4d5c-9a84-a62eefa2fdfb")
        DockAreaPane2.FloatingLocation = New System.Drawing.Point(422, 207)
        DockAreaPane2.Size = New System.Drawing.Size(214, 87)
        DockAreaPane3.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.HorizontalSplit
        DockAreaPane3.FloatingLocation = New System.Drawing.Point(349, 260)
        DockAreaPane3.Size = New System.Drawing.Size(126, 87)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1, DockAreaPane2, DockAreaPane3})
        Me.UltraDockManager1.HostControl = Me
        Me.UltraDockManager1.WindowStyle = CType(7, Infragistics.Win.UltraWinDock.WindowStyle)
        '
        '_Synaptic_GrafyUnpinnedTabAreaLeft
        '
        Me._Synaptic_GrafyUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._Synaptic_GrafyUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_GrafyUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_GrafyUnpinnedTabAreaLeft.Name = "_Synaptic_GrafyUnpinnedTabAreaLeft"
        Me._Synaptic_GrafyUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._Synaptic_GrafyUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 436)
        Me._Synaptic_GrafyUnpinnedTabAreaLeft.TabIndex = 36
        '
        '_Synaptic_GrafyUnpinnedTabAreaRight
        '
        Me._Synaptic_GrafyUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._Synaptic_GrafyUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_GrafyUnpinnedTabAreaRight.Location = New System.Drawing.Point(710, 0)
        Me._Synaptic_GrafyUnpinnedTabAreaRight.Name = "_Synaptic_GrafyUnpinnedTabAreaRight"
        Me._Synaptic_GrafyUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._Synaptic_GrafyUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 436)
        Me._Synaptic_GrafyUnpinnedTabAreaRight.TabIndex = 37
        '
        '_Synaptic_GrafyUnpinnedTabAreaTop
        '
        Me._Synaptic_GrafyUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._Synaptic_GrafyUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_GrafyUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_GrafyUnpinnedTabAreaTop.Name = "_Synaptic_GrafyUnpinnedTabAreaTop"
        Me._Synaptic_GrafyUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._Synaptic_GrafyUnpinnedTabAreaTop.Size = New System.Drawing.Size(710, 0)
        Me._Synaptic_GrafyUnpinnedTabAreaTop.TabIndex = 38
        '
        '_Synaptic_GrafyUnpinnedTabAreaBottom
        '
        Me._Synaptic_GrafyUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._Synaptic_GrafyUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_GrafyUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 436)
        Me._Synaptic_GrafyUnpinnedTabAreaBottom.Name = "_Synaptic_GrafyUnpinnedTabAreaBottom"
        Me._Synaptic_GrafyUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._Synaptic_GrafyUnpinnedTabAreaBottom.Size = New System.Drawing.Size(710, 0)
        Me._Synaptic_GrafyUnpinnedTabAreaBottom.TabIndex = 39
        '
        '_Synaptic_GrafyAutoHideControl
        '
        Me._Synaptic_GrafyAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._Synaptic_GrafyAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_GrafyAutoHideControl.Name = "_Synaptic_GrafyAutoHideControl"
        Me._Synaptic_GrafyAutoHideControl.Owner = Me.UltraDockManager1
        Me._Synaptic_GrafyAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._Synaptic_GrafyAutoHideControl.TabIndex = 40
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.pn_Nastaveni)
        Me.DockableWindow2.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.UltraDockManager1
        Me.DockableWindow2.Size = New System.Drawing.Size(266, 91)
        Me.DockableWindow2.TabIndex = 45
        '
        'DockableWindow3
        '
        Me.DockableWindow3.Controls.Add(Me.Panel2)
        Me.DockableWindow3.Location = New System.Drawing.Point(-10000, 0)
        Me.DockableWindow3.Name = "DockableWindow3"
        Me.DockableWindow3.Owner = Me.UltraDockManager1
        Me.DockableWindow3.Size = New System.Drawing.Size(266, 91)
        Me.DockableWindow3.TabIndex = 46
        '
        'DockableWindow4
        '
        Me.DockableWindow4.Controls.Add(Me.Panel1)
        Me.DockableWindow4.Location = New System.Drawing.Point(-10000, 0)
        Me.DockableWindow4.Name = "DockableWindow4"
        Me.DockableWindow4.Owner = Me.UltraDockManager1
        Me.DockableWindow4.Size = New System.Drawing.Size(266, 91)
        Me.DockableWindow4.TabIndex = 47
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Panel3)
        Me.DockableWindow1.Location = New System.Drawing.Point(-10000, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(266, 91)
        Me.DockableWindow1.TabIndex = 48
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow3)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow4)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow5)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow6)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Top
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.UltraDockManager1
        Me.WindowDockingArea1.Size = New System.Drawing.Size(710, 118)
        Me.WindowDockingArea1.TabIndex = 0
        '
        'DockableWindow5
        '
        Me.DockableWindow5.Controls.Add(Me.pnInfo)
        Me.DockableWindow5.Location = New System.Drawing.Point(271, 0)
        Me.DockableWindow5.Name = "DockableWindow5"
        Me.DockableWindow5.Owner = Me.UltraDockManager1
        Me.DockableWindow5.Size = New System.Drawing.Size(439, 91)
        Me.DockableWindow5.TabIndex = 49
        '
        'DockableWindow6
        '
        Me.DockableWindow6.Controls.Add(Me.UltraGrid1)
        Me.DockableWindow6.Location = New System.Drawing.Point(-10000, 0)
        Me.DockableWindow6.Name = "DockableWindow6"
        Me.DockableWindow6.Owner = Me.UltraDockManager1
        Me.DockableWindow6.Size = New System.Drawing.Size(439, 91)
        Me.DockableWindow6.TabIndex = 50
        '
        'WindowDockingArea3
        '
        Me.WindowDockingArea3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WindowDockingArea3.Location = New System.Drawing.Point(4, 4)
        Me.WindowDockingArea3.Name = "WindowDockingArea3"
        Me.WindowDockingArea3.Owner = Me.UltraDockManager1
        Me.WindowDockingArea3.Size = New System.Drawing.Size(214, 87)
        Me.WindowDockingArea3.TabIndex = 0
        '
        'WindowDockingArea4
        '
        Me.WindowDockingArea4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WindowDockingArea4.Location = New System.Drawing.Point(0, 326)
        Me.WindowDockingArea4.Name = "WindowDockingArea4"
        Me.WindowDockingArea4.Owner = Me.UltraDockManager1
        Me.WindowDockingArea4.Size = New System.Drawing.Size(126, 87)
        Me.WindowDockingArea4.TabIndex = 44
        '
        'UC
        '
        Me.UC.Axis.BackColor = System.Drawing.Color.FromArgb(255, 248, 220)
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(255, 248, 220)
        Me.UC.Axis.PE = PaintElement1
        Me.UC.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UC.Axis.X.Labels.Orientation = CType(0, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UC.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.X.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UC.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC.Axis.X.MajorGridLines.Visible = True
        Me.UC.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC.Axis.X.MinorGridLines.Visible = False
        Me.UC.Axis.X.Visible = True
        Me.UC.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UC.Axis.X2.Labels.Orientation = CType(0, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UC.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.X2.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UC.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC.Axis.X2.MajorGridLines.Visible = True
        Me.UC.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC.Axis.X2.MinorGridLines.Visible = False
        Me.UC.Axis.X2.Visible = False
        Me.UC.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UC.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.00>"
        Me.UC.Axis.Y.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UC.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.Y.Labels.SeriesLabels.Orientation = CType(0, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UC.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC.Axis.Y.MajorGridLines.Visible = True
        Me.UC.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC.Axis.Y.MinorGridLines.Visible = False
        Me.UC.Axis.Y.Visible = True
        Me.UC.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.00>"
        Me.UC.Axis.Y2.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UC.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.Y2.Labels.SeriesLabels.Orientation = CType(0, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UC.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC.Axis.Y2.MajorGridLines.Visible = True
        Me.UC.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC.Axis.Y2.MinorGridLines.Visible = False
        Me.UC.Axis.Y2.Visible = False
        Me.UC.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC.Axis.Z.Labels.ItemFormatString = "<DATA_VALUE:00.00>"
        Me.UC.Axis.Z.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UC.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.Z.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UC.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC.Axis.Z.MajorGridLines.Visible = True
        Me.UC.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC.Axis.Z.MinorGridLines.Visible = False
        Me.UC.Axis.Z.Visible = False
        Me.UC.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UC.Axis.Z2.Labels.ItemFormatString = ""
        Me.UC.Axis.Z2.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UC.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.Z2.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UC.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UC.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UC.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC.Axis.Z2.MajorGridLines.Visible = True
        Me.UC.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UC.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UC.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UC.Axis.Z2.MinorGridLines.Visible = False
        Me.UC.Axis.Z2.Visible = False
        Me.UC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UC.Border.Thickness = 0
        Me.UC.ColorModel.AlphaLevel = CType(150, Byte)
        Me.UC.ColorModel.ColorBegin = System.Drawing.Color.Gold
        Me.UC.ColorModel.ColorEnd = System.Drawing.Color.Crimson
        Me.UC.ColorModel.ModelStyle = CType(8, Infragistics.UltraChart.Shared.Styles.ColorModels)
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.UC, "popup")
        Me.UC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC.EmptyChartText = ""
        Me.UC.Location = New System.Drawing.Point(0, 118)
        Me.UC.Name = "UC"
        Me.UC.Size = New System.Drawing.Size(710, 318)
        Me.UC.TabIndex = 29
        '
        '_Graf_Toolbars_Dock_Area_Left
        '
        Me._Graf_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Graf_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Graf_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Graf_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Graf_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Graf_Toolbars_Dock_Area_Left.Name = "_Graf_Toolbars_Dock_Area_Left"
        Me._Graf_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 436)
        Me._Graf_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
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
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, PopupMenuTool1})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Appearance26.Image = My.Resources.Reports_Pie_Chart_Move_Right
        ButtonTool3.SharedProps.AppearancesSmall.Appearance = Appearance26
        ButtonTool3.SharedProps.Caption = "Zaměnit sloupce"
        PopupMenuTool2.SharedProps.Caption = "popup"
        PopupMenuTool2.SharedProps.Visible = False
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool5})
        Appearance27.Image = My.Resources.Printer_16
        ButtonTool6.SharedProps.AppearancesSmall.Appearance = Appearance27
        ButtonTool6.SharedProps.Caption = "Tisk"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, PopupMenuTool2, ButtonTool6})
        '
        '_Graf_Toolbars_Dock_Area_Right
        '
        Me._Graf_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Graf_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Graf_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Graf_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Graf_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(710, 0)
        Me._Graf_Toolbars_Dock_Area_Right.Name = "_Graf_Toolbars_Dock_Area_Right"
        Me._Graf_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 436)
        Me._Graf_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Graf_Toolbars_Dock_Area_Top
        '
        Me._Graf_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Graf_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Graf_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Graf_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Graf_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Graf_Toolbars_Dock_Area_Top.Name = "_Graf_Toolbars_Dock_Area_Top"
        Me._Graf_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(710, 0)
        Me._Graf_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Graf_Toolbars_Dock_Area_Bottom
        '
        Me._Graf_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Graf_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Graf_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Graf_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Graf_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 436)
        Me._Graf_Toolbars_Dock_Area_Bottom.Name = "_Graf_Toolbars_Dock_Area_Bottom"
        Me._Graf_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(710, 28)
        Me._Graf_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Graf
        '
        Me.Controls.Add(Me.UC)
        Me.Controls.Add(Me._Synaptic_GrafyAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._Synaptic_GrafyUnpinnedTabAreaTop)
        Me.Controls.Add(Me._Synaptic_GrafyUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._Synaptic_GrafyUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._Synaptic_GrafyUnpinnedTabAreaRight)
        Me.Controls.Add(Me._Graf_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Graf_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Graf_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Graf_Toolbars_Dock_Area_Bottom)
        Me.Name = "Graf"
        Me.Size = New System.Drawing.Size(710, 464)
        Me.pn_Nastaveni.ResumeLayout(False)
        Me.pn_Nastaveni.PerformLayout()
        CType(Me.UltraColorPicker2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraColorPicker1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboChartType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboBarvy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.USZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.USAlpha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.SB3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SB2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SB1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.pnInfo.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockableWindow2.ResumeLayout(False)
        Me.DockableWindow3.ResumeLayout(False)
        Me.DockableWindow4.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow5.ResumeLayout(False)
        Me.DockableWindow6.ResumeLayout(False)
        CType(Me.UC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UC As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents CboChartType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents SB3 As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents SB2 As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents SB1 As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents LblStupne1 As Ixleza.Controls.ILabel
    Friend WithEvents LblStupne2 As Ixleza.Controls.ILabel
    Friend WithEvents LblStupne3 As Ixleza.Controls.ILabel
    Friend WithEvents USAlpha As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents USZoom As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents CboBarvy As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _Synaptic_GrafyUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_GrafyUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_GrafyUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_GrafyUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _Synaptic_GrafyAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents pn_Nastaveni As System.Windows.Forms.Panel
    Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraColorPicker1 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents UltraColorPicker2 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraGrid1 As Core.IxleZaGrid
    Friend WithEvents WindowDockingArea4 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents _Graf_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Graf_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Graf_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Graf_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents WindowDockingArea3 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents pnInfo As System.Windows.Forms.Panel
    Friend WithEvents InfHodnota As Ixleza.Controls.ILabel
    Friend WithEvents infRadek As Ixleza.Controls.ILabel
    Friend WithEvents DockableWindow5 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ChkOsaZ As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkOsaY As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkOsaX As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents DockableWindow6 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow4 As Infragistics.Win.UltraWinDock.DockableWindow
End Class
