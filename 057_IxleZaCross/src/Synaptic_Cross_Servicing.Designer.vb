<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Cross_Servicing
   Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents img_PrevodInterni As System.Windows.Forms.PictureBox
    Friend WithEvents img_Prevod As System.Windows.Forms.PictureBox
    Friend WithEvents img_Vydej As System.Windows.Forms.PictureBox
    Friend WithEvents Img_Prijem As System.Windows.Forms.PictureBox
    Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ToolbarsManager_Toolbar_Main As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim Edit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Add1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Delete1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Export1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Delete2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Export As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Add As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Edit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Synaptic_Cross_Servicing))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.img_PrevodInterni = New System.Windows.Forms.PictureBox
        Me.img_Prevod = New System.Windows.Forms.PictureBox
        Me.img_Vydej = New System.Windows.Forms.PictureBox
        Me.Img_Prijem = New System.Windows.Forms.PictureBox
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.GroupBox1.SuspendLayout()
        CType(Me.img_PrevodInterni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Prevod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Vydej, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Img_Prijem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.img_PrevodInterni)
        Me.GroupBox1.Controls.Add(Me.img_Prevod)
        Me.GroupBox1.Controls.Add(Me.img_Vydej)
        Me.GroupBox1.Controls.Add(Me.Img_Prijem)
        Me.GroupBox1.Location = New System.Drawing.Point(66, 216)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(174, 86)
        Me.GroupBox1.TabIndex = 255
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'img_PrevodInterni
        '
        Me.img_PrevodInterni.Image = CType(resources.GetObject("img_PrevodInterni.Image"), System.Drawing.Image)
        Me.img_PrevodInterni.Location = New System.Drawing.Point(46, 58)
        Me.img_PrevodInterni.Name = "img_PrevodInterni"
        Me.img_PrevodInterni.Size = New System.Drawing.Size(40, 24)
        Me.img_PrevodInterni.TabIndex = 3
        Me.img_PrevodInterni.TabStop = False
        '
        'img_Prevod
        '
        Me.img_Prevod.Image = CType(resources.GetObject("img_Prevod.Image"), System.Drawing.Image)
        Me.img_Prevod.Location = New System.Drawing.Point(102, 54)
        Me.img_Prevod.Name = "img_Prevod"
        Me.img_Prevod.Size = New System.Drawing.Size(40, 24)
        Me.img_Prevod.TabIndex = 2
        Me.img_Prevod.TabStop = False
        '
        'img_Vydej
        '
        Me.img_Vydej.Image = CType(resources.GetObject("img_Vydej.Image"), System.Drawing.Image)
        Me.img_Vydej.Location = New System.Drawing.Point(70, 26)
        Me.img_Vydej.Name = "img_Vydej"
        Me.img_Vydej.Size = New System.Drawing.Size(40, 24)
        Me.img_Vydej.TabIndex = 1
        Me.img_Vydej.TabStop = False
        '
        'Img_Prijem
        '
        Me.Img_Prijem.Image = CType(resources.GetObject("Img_Prijem.Image"), System.Drawing.Image)
        Me.Img_Prijem.Location = New System.Drawing.Point(14, 26)
        Me.Img_Prijem.Name = "Img_Prijem"
        Me.Img_Prijem.Size = New System.Drawing.Size(40, 24)
        Me.Img_Prijem.TabIndex = 0
        Me.Img_Prijem.TabStop = False
        '
        'Grd
        '
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Appearance = Appearance6
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Free
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.Free
        Me.Grd.DisplayLayout.Override.AllowRowLayoutColMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.Free
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Free
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.Free
        Me.Grd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Grd.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.Grd.DisplayLayout.Override.BorderStyleTemplateAddRow = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.Grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.CellPadding = 0
        Me.Grd.DisplayLayout.Override.CellSpacing = 0
        Me.Grd.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.VisibleRows
        Appearance7.BackColor = System.Drawing.Color.Gainsboro
        Appearance7.BorderColor = System.Drawing.Color.Gainsboro
        Appearance7.BorderColor2 = System.Drawing.Color.Transparent
        Appearance7.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance7.FontData.BoldAsString = "False"
        Appearance7.FontData.ItalicAsString = "False"
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.HeaderAppearance = Appearance7
        Me.Grd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        Appearance8.BackColor = System.Drawing.Color.Azure
        Appearance8.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance8.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance8.BorderColor2 = System.Drawing.Color.Transparent
        Appearance8.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BorderColor = System.Drawing.Color.White
        Appearance9.BorderColor2 = System.Drawing.Color.Transparent
        Appearance9.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.RowAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.Grd.DisplayLayout.Override.RowSelectorAppearance = Appearance10
        Me.Grd.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.Standard
        Me.Grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance11.BackColor = System.Drawing.Color.LightCyan
        Appearance11.BackColor2 = System.Drawing.Color.LightBlue
        Appearance11.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance11.BorderColor2 = System.Drawing.Color.White
        Appearance11.BorderColor3DBase = System.Drawing.Color.White
        Appearance11.FontData.Name = "Tahoma"
        Appearance11.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.SelectedRowAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.Override.SummaryFooterAppearance = Appearance12
        Appearance13.BackColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.Color.White
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Override.SummaryValueAppearance = Appearance14
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(570, 332)
        Me.Grd.TabIndex = 254
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.LockToolbars = True
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        ToolbarsManager_Toolbar_Main.DockedColumn = 0
        ToolbarsManager_Toolbar_Main.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        ToolbarsManager_Toolbar_Main.DockedRow = 0
        Add1.InstanceProps.IsFirstInGroup = True
        Export1.InstanceProps.IsFirstInGroup = True
        ToolbarsManager_Toolbar_Main.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Edit1, Add1, Delete1, Export1})
        ToolbarsManager_Toolbar_Main.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {ToolbarsManager_Toolbar_Main})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance5.Image = My.Resources.Resources.Delete
        Delete2.SharedProps.AppearancesSmall.Appearance = Appearance5
        Delete2.SharedProps.Caption = "Odstranit"
        Appearance1.Image = My.Resources.Resources.Save_Move_Up
        Export.SharedProps.AppearancesSmall.Appearance = Appearance1
        Export.SharedProps.Caption = "Export"
        Appearance2.Image = My.Resources.Resources._New
        Add.SharedProps.AppearancesSmall.Appearance = Appearance2
        Add.SharedProps.Caption = "Přidat celek"
        Appearance3.Image = My.Resources.Resources.Shortcut_16
        Edit.SharedProps.AppearancesSmall.Appearance = Appearance3
        Edit.SharedProps.Caption = "Otevřít kartu"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Delete2, Export, Add, Edit})
        '
        '_Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Top
        '
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Top.Name = "_Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Top"
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(570, 0)
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Bottom
        '
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 332)
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Bottom.Name = "_Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Bottom"
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(570, 28)
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Left
        '
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Left.Name = "_Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Left"
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 332)
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Right
        '
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(570, 0)
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Right.Name = "_Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Right"
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 332)
        Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Synaptic_Cross_Servicing
        '
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Synaptic_Vydej_Polozky_Toolbars_Dock_Area_Bottom)
        Me.Name = "Synaptic_Cross_Servicing"
        Me.Size = New System.Drawing.Size(570, 360)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.img_PrevodInterni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_Prevod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_Vydej, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Img_Prijem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
