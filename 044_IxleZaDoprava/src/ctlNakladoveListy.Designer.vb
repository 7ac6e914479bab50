Partial Class ctlNakladoveListy
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If Me.DesignMode = True Then Exit Sub

        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents AxFindBar1 As Core.AXFindBar
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ImgAttach As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim _Edit5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim _Add11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim _Delete6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim _Tisk5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim _Scan_NaklListy1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Scan_NaklListy")
        Dim _mn_Export3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_Export")
        Dim _mn_PopUp1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim _Add15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Edit7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Delete10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Export6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _mn_PopUp5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim _Edit8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim _Add3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim _Delete4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim _Vazba1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vazba")
        Dim _Tisk6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim _Scan_NaklListy2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Scan_NaklListy")
        Dim _Export8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim _Export_Spec8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export_Spec")
        Dim _Aktualizovat6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim _Aktualizovat7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Tisk11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Export_Spec10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export_Spec")
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _mn_Export2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_Export")
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Export11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim _Export_Spec11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export_Spec")
        Dim _Vazba2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vazba")
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Print_NaklListy2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print_NaklListy")
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Print_NaklListy1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print_NaklListy")
        Dim _Print_NaklListy_Arch1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print_NaklListy_Arch")
        Dim _Print_NaklListy_Arch As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print_NaklListy_Arch")
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Scan_NaklListy As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Scan_NaklListy")
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlNakladoveListy))
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.ImgAttach = New System.Windows.Forms.PictureBox
        Me.AxFindBar1 = New Core.AXFindBar
        Me.AxGridInfo1 = New Core.AXGridInfo
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgAttach, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mn_PopUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Appearance96.BackColor = System.Drawing.Color.White
        Appearance96.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Appearance = Appearance96
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Both
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.Both
        Me.Grd.DisplayLayout.Override.AllowRowLayoutColMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.AllowMoveWithinGroup
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Both
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.Both
        Me.Grd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.Grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        Me.Grd.DisplayLayout.Override.CellPadding = 0
        Me.Grd.DisplayLayout.Override.CellSpacing = 0
        Me.Grd.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance97.BackColor = System.Drawing.Color.Gainsboro
        Appearance97.BorderColor = System.Drawing.Color.Gainsboro
        Appearance97.BorderColor2 = System.Drawing.Color.Transparent
        Appearance97.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance97.FontData.BoldAsString = "True"
        Appearance97.FontData.ItalicAsString = "False"
        Appearance97.FontData.Name = "Tahoma"
        Appearance97.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.HeaderAppearance = Appearance97
        Me.Grd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance98.BackColor = System.Drawing.Color.Azure
        Appearance98.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance98.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance98.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance98.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance98.BorderColor2 = System.Drawing.Color.Transparent
        Appearance98.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance98
        Appearance99.BackColor = System.Drawing.Color.White
        Appearance99.BorderColor = System.Drawing.Color.White
        Appearance99.BorderColor2 = System.Drawing.Color.Transparent
        Appearance99.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.RowAppearance = Appearance99
        Appearance100.BackColor = System.Drawing.Color.White
        Appearance100.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance100.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.Grd.DisplayLayout.Override.RowSelectorAppearance = Appearance100
        Me.Grd.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.Standard
        Me.Grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance101.BackColor = System.Drawing.Color.LightCyan
        Appearance101.BackColor2 = System.Drawing.Color.LightBlue
        Appearance101.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance101.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance101.BorderColor2 = System.Drawing.Color.White
        Appearance101.BorderColor3DBase = System.Drawing.Color.White
        Appearance101.FontData.Name = "Tahoma"
        Appearance101.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.SelectedRowAppearance = Appearance101
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 26)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(616, 356)
        Me.Grd.TabIndex = 197
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        '
        '_Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Top
        '
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Top.Name = "_Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Top"
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(616, 0)
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar3.DockedRow = 0
        _Add11.InstanceProps.IsFirstInGroup = True
        _Tisk5.InstanceProps.IsFirstInGroup = True
        _Scan_NaklListy1.InstanceProps.IsFirstInGroup = True
        _mn_Export3.InstanceProps.IsFirstInGroup = True
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {_Edit5, _Add11, _Delete6, _Tisk5, PopupMenuTool1, _Scan_NaklListy1, _mn_Export3, _mn_PopUp1})
        UltraToolbar3.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar3})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance166.Image = Global.IxleZa.Doprava.My.Resources.Resources._New
        _Add15.SharedPropsInternal.AppearancesSmall.Appearance = Appearance166
        _Add15.SharedPropsInternal.Caption = "Nový"
        _Add15.SharedPropsInternal.Tag = "<LS:148#>"
        Appearance162.Image = Global.IxleZa.Doprava.My.Resources.Resources.Edit
        _Edit7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance162
        _Edit7.SharedPropsInternal.Caption = "Otevřít"
        _Edit7.SharedPropsInternal.Tag = "<LS:149#>"
        Appearance167.Image = Global.IxleZa.Doprava.My.Resources.Resources.Delete
        _Delete10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance167
        _Delete10.SharedPropsInternal.Caption = "Odstranit"
        _Delete10.SharedPropsInternal.Tag = "<LS:150#>"
        Appearance168.Image = Global.IxleZa.Doprava.My.Resources.Resources.Export
        _Export6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance168
        _Export6.SharedPropsInternal.Caption = "Export (excel)"
        _Export6.SharedPropsInternal.Tag = "<LS:151#>"
        _mn_PopUp5.SharedPropsInternal.Caption = "mn_PopUp"
        _mn_PopUp5.SharedPropsInternal.Visible = False
        _Edit8.InstanceProps.IsFirstInGroup = True
        _Add3.InstanceProps.IsFirstInGroup = True
        _Vazba1.InstanceProps.IsFirstInGroup = True
        _Tisk6.InstanceProps.IsFirstInGroup = True
        _Export8.InstanceProps.IsFirstInGroup = True
        _Aktualizovat6.InstanceProps.IsFirstInGroup = True
        _mn_PopUp5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {_Edit8, _Add3, _Delete4, _Vazba1, _Tisk6, PopupMenuTool2, _Scan_NaklListy2, _Export8, _Export_Spec8, _Aktualizovat6})
        Appearance133.Image = Global.IxleZa.Doprava.My.Resources.Resources.RefreshB_16
        _Aktualizovat7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance133
        _Aktualizovat7.SharedPropsInternal.Caption = "Aktualizovat seznam"
        _Aktualizovat7.SharedPropsInternal.Tag = "<LS:152#>"
        Appearance134.Image = Global.IxleZa.Doprava.My.Resources.Resources.Printer_16
        _Tisk11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance134
        _Tisk11.SharedPropsInternal.Caption = "Tisk seznamů"
        Appearance136.Image = Global.IxleZa.Doprava.My.Resources.Resources.Export
        _Export_Spec10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance136
        _Export_Spec10.SharedPropsInternal.Caption = "Export (speciální formáty)"
        _Export_Spec10.SharedPropsInternal.Tag = "<LS:154#>"
        Appearance137.Image = Global.IxleZa.Doprava.My.Resources.Resources.Export
        _mn_Export2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance137
        _mn_Export2.SharedPropsInternal.Caption = "Export"
        _mn_Export2.SharedPropsInternal.Tag = "<LS:155#>"
        _mn_Export2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {_Export11, _Export_Spec11})
        Appearance152.Image = Global.IxleZa.Doprava.My.Resources.Resources.Zastupce
        _Vazba2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance152
        _Vazba2.SharedPropsInternal.Caption = "Vazba na doklad"
        _Vazba2.SharedPropsInternal.Tag = "<LS:156#>"
        Appearance153.Image = Global.IxleZa.Doprava.My.Resources.Resources.Printer_16
        _Print_NaklListy2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance153
        _Print_NaklListy2.SharedPropsInternal.Caption = "Tisk nákladových listů (jednotlivě)"
        Appearance154.Image = Global.IxleZa.Doprava.My.Resources.Resources.Printer_16
        PopupMenuTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance154
        PopupMenuTool3.SharedPropsInternal.Caption = "Tisk nákladových listů"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {_Print_NaklListy1, _Print_NaklListy_Arch1})
        Appearance155.Image = Global.IxleZa.Doprava.My.Resources.Resources.Printer_16
        _Print_NaklListy_Arch.SharedPropsInternal.AppearancesSmall.Appearance = Appearance155
        _Print_NaklListy_Arch.SharedPropsInternal.Caption = "Tisk nákladových listů (po arších)"
        Appearance156.Image = Global.IxleZa.Doprava.My.Resources.Resources.BarCode_16c
        _Scan_NaklListy.SharedPropsInternal.AppearancesSmall.Appearance = Appearance156
        _Scan_NaklListy.SharedPropsInternal.Caption = "Skenovat čárové kódy"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {_Add15, _Edit7, _Delete10, _Export6, _mn_PopUp5, _Aktualizovat7, _Tisk11, _Export_Spec10, _mn_Export2, _Vazba2, _Print_NaklListy2, PopupMenuTool3, _Print_NaklListy_Arch, _Scan_NaklListy})
        '
        '_Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Bottom
        '
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 404)
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Bottom.Name = "_Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Bottom"
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(616, 28)
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Left
        '
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Left.Name = "_Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Left"
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 404)
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Right
        '
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(215, Byte), Integer))
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(616, 0)
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Right.Name = "_Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Right"
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 404)
        Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ImgAttach
        '
        Me.ImgAttach.Image = CType(resources.GetObject("ImgAttach.Image"), System.Drawing.Image)
        Me.ImgAttach.Location = New System.Drawing.Point(296, 204)
        Me.ImgAttach.Name = "ImgAttach"
        Me.ImgAttach.Size = New System.Drawing.Size(24, 24)
        Me.ImgAttach.TabIndex = 277
        Me.ImgAttach.TabStop = False
        Me.ImgAttach.Visible = False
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
        Me.AxFindBar1.Size = New System.Drawing.Size(616, 26)
        Me.AxFindBar1.SwitchDateButtonVisible = False
        Me.AxFindBar1.TabIndex = 272
        Me.AxFindBar1.TOPValue = Core.AXFindBar.TopSelectEnum.vcAll
        Me.AxFindBar1.UCTCtvrtleti = 1
        Me.AxFindBar1.UCTCtvrtletiChecked = False
        Me.AxFindBar1.UCTCtvrtletiCheckVisible = False
        Me.AxFindBar1.UCTCtvrtletiVisible = False
        Me.AxFindBar1.UCTDatum = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.UCTDatumVisible = False
        Me.AxFindBar1.UCTMesic = 11
        Me.AxFindBar1.UCTMesicChecked = False
        Me.AxFindBar1.UCTMesicCheckVisible = False
        Me.AxFindBar1.UCTMesicVisible = False
        Me.AxFindBar1.UCTRok = 2006
        Me.AxFindBar1.UCTRokChecked = False
        Me.AxFindBar1.UCTRokCheckVisible = False
        Me.AxFindBar1.UCTRokVisible = False
        Me.AxFindBar1.ViewTOPSelect = False
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 382)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(616, 22)
        Me.AxGridInfo1.TabIndex = 271
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'ctlNakladoveListy
        '
        Me.Controls.Add(Me.ImgAttach)
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.AxFindBar1)
        Me.Controls.Add(Me.AxGridInfo1)
        Me.Controls.Add(Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Synaptic_Kontakty_Ceniky_Polozky_Toolbars_Dock_Area_Top)
        Me.Name = "ctlNakladoveListy"
        Me.Size = New System.Drawing.Size(616, 432)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgAttach, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
