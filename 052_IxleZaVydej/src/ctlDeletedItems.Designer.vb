<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlDeletedItems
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand15 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlDeletedItems))
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me._ctlDeletedItems_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._ctlDeletedItems_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ctlDeletedItems_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.img_PrevodInterni = New System.Windows.Forms.PictureBox
        Me.img_Prevod = New System.Windows.Forms.PictureBox
        Me.img_Vydej = New System.Windows.Forms.PictureBox
        Me.Img_Prijem = New System.Windows.Forms.PictureBox
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_PrevodInterni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Prevod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Vydej, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Img_Prijem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mn_PopUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Appearance41.BackColor = System.Drawing.Color.White
        Appearance41.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Appearance = Appearance41
        UltraGridBand15.ColHeadersVisible = False
        UltraGridBand15.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        UltraGridBand15.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand15)
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutColMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.Grd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Grd.DisplayLayout.Override.BorderStyleTemplateAddRow = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonUISettings
        Me.Grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.CellPadding = 0
        Me.Grd.DisplayLayout.Override.CellSpacing = 0
        Me.Grd.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.VisibleRows
        Appearance47.BackColor = System.Drawing.Color.Gainsboro
        Appearance47.BorderColor = System.Drawing.Color.Gainsboro
        Appearance47.BorderColor2 = System.Drawing.Color.Transparent
        Appearance47.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance47.FontData.BoldAsString = "False"
        Appearance47.FontData.ItalicAsString = "False"
        Appearance47.FontData.Name = "Tahoma"
        Appearance47.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.HeaderAppearance = Appearance47
        Me.Grd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        Appearance48.BackColor = System.Drawing.Color.Azure
        Appearance48.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance48.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance48.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance48.BorderColor2 = System.Drawing.Color.Transparent
        Appearance48.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance48
        Appearance49.BackColor = System.Drawing.Color.White
        Appearance49.BorderColor = System.Drawing.Color.White
        Appearance49.BorderColor2 = System.Drawing.Color.Transparent
        Appearance49.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.RowAppearance = Appearance49
        Appearance50.BackColor = System.Drawing.Color.White
        Appearance50.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.Grd.DisplayLayout.Override.RowSelectorAppearance = Appearance50
        Me.Grd.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.Standard
        Me.Grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance51.BackColor = System.Drawing.Color.LightCyan
        Appearance51.BackColor2 = System.Drawing.Color.LightBlue
        Appearance51.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance51.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance51.BorderColor2 = System.Drawing.Color.White
        Appearance51.BorderColor3DBase = System.Drawing.Color.White
        Appearance51.FontData.Name = "Tahoma"
        Appearance51.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.SelectedRowAppearance = Appearance51
        Appearance52.BackColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.Override.SummaryFooterAppearance = Appearance52
        Appearance46.BackColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance46
        Appearance45.BackColor = System.Drawing.Color.White
        Appearance45.BorderColor = System.Drawing.Color.Silver
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Override.SummaryValueAppearance = Appearance45
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 28)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(679, 400)
        Me.Grd.TabIndex = 251
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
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
        Me.InboxControlStyler1.SetStyleSettings(Me.GroupBox1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.GroupBox1.TabIndex = 252
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'InboxControlStyler1
        '
        Me.InboxControlStyler1.ApplyAppStyling = Infragistics.Win.AppStyling.Runtime.ApplyAppStyling.None
        '
        '_ctlDeletedItems_Toolbars_Dock_Area_Left
        '
        Me._ctlDeletedItems_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlDeletedItems_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._ctlDeletedItems_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ctlDeletedItems_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlDeletedItems_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._ctlDeletedItems_Toolbars_Dock_Area_Left.Name = "_ctlDeletedItems_Toolbars_Dock_Area_Left"
        Me._ctlDeletedItems_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 400)
        Me._ctlDeletedItems_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 0
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, PopupMenuTool1, ButtonTool1})
        UltraToolbar3.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar3})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Near
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance37.Image = My.Resources.Resources.Save_Move_Up
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance37
        ButtonTool6.SharedPropsInternal.Caption = "Export"
        ButtonTool6.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool6.SharedPropsInternal.Tag = "<LS:652#>"
        PopupMenuTool2.SharedPropsInternal.Caption = "PopupMenuTool1"
        PopupMenuTool2.SharedPropsInternal.Visible = False
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool2})
        Appearance38.Image = My.Resources.Resources.Refresh_16
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance38
        ButtonTool5.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool5.SharedPropsInternal.Tag = "<LS:653#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, PopupMenuTool2, ButtonTool5})
        '
        '_ctlDeletedItems_Toolbars_Dock_Area_Right
        '
        Me._ctlDeletedItems_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlDeletedItems_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._ctlDeletedItems_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ctlDeletedItems_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlDeletedItems_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(679, 28)
        Me._ctlDeletedItems_Toolbars_Dock_Area_Right.Name = "_ctlDeletedItems_Toolbars_Dock_Area_Right"
        Me._ctlDeletedItems_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 400)
        Me._ctlDeletedItems_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlDeletedItems_Toolbars_Dock_Area_Top
        '
        Me._ctlDeletedItems_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlDeletedItems_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._ctlDeletedItems_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ctlDeletedItems_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlDeletedItems_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ctlDeletedItems_Toolbars_Dock_Area_Top.Name = "_ctlDeletedItems_Toolbars_Dock_Area_Top"
        Me._ctlDeletedItems_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(679, 28)
        Me._ctlDeletedItems_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlDeletedItems_Toolbars_Dock_Area_Bottom
        '
        Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 428)
        Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom.Name = "_ctlDeletedItems_Toolbars_Dock_Area_Bottom"
        Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(679, 0)
        Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'img_PrevodInterni
        '
        Me.img_PrevodInterni.Image = CType(resources.GetObject("img_PrevodInterni.Image"), System.Drawing.Image)
        Me.img_PrevodInterni.Location = New System.Drawing.Point(46, 58)
        Me.img_PrevodInterni.Name = "img_PrevodInterni"
        Me.img_PrevodInterni.Size = New System.Drawing.Size(40, 24)
        Me.InboxControlStyler1.SetStyleSettings(Me.img_PrevodInterni, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.img_PrevodInterni.TabIndex = 3
        Me.img_PrevodInterni.TabStop = False
        '
        'img_Prevod
        '
        Me.img_Prevod.Image = CType(resources.GetObject("img_Prevod.Image"), System.Drawing.Image)
        Me.img_Prevod.Location = New System.Drawing.Point(102, 54)
        Me.img_Prevod.Name = "img_Prevod"
        Me.img_Prevod.Size = New System.Drawing.Size(40, 24)
        Me.InboxControlStyler1.SetStyleSettings(Me.img_Prevod, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.img_Prevod.TabIndex = 2
        Me.img_Prevod.TabStop = False
        '
        'img_Vydej
        '
        Me.img_Vydej.Image = CType(resources.GetObject("img_Vydej.Image"), System.Drawing.Image)
        Me.img_Vydej.Location = New System.Drawing.Point(70, 26)
        Me.img_Vydej.Name = "img_Vydej"
        Me.img_Vydej.Size = New System.Drawing.Size(40, 24)
        Me.InboxControlStyler1.SetStyleSettings(Me.img_Vydej, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.img_Vydej.TabIndex = 1
        Me.img_Vydej.TabStop = False
        '
        'Img_Prijem
        '
        Me.Img_Prijem.Image = CType(resources.GetObject("Img_Prijem.Image"), System.Drawing.Image)
        Me.Img_Prijem.Location = New System.Drawing.Point(14, 26)
        Me.Img_Prijem.Name = "Img_Prijem"
        Me.Img_Prijem.Size = New System.Drawing.Size(40, 24)
        Me.InboxControlStyler1.SetStyleSettings(Me.Img_Prijem, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Img_Prijem.TabIndex = 0
        Me.Img_Prijem.TabStop = False
        '
        'ctlDeletedItems
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me._ctlDeletedItems_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ctlDeletedItems_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ctlDeletedItems_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._ctlDeletedItems_Toolbars_Dock_Area_Top)
        Me.Name = "ctlDeletedItems"
        Me.Size = New System.Drawing.Size(679, 428)
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_PrevodInterni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_Prevod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_Vydej, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Img_Prijem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents img_PrevodInterni As System.Windows.Forms.PictureBox
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents img_Prevod As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents img_Vydej As System.Windows.Forms.PictureBox
    Friend WithEvents Img_Prijem As System.Windows.Forms.PictureBox
    Friend WithEvents _ctlDeletedItems_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlDeletedItems_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlDeletedItems_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlDeletedItems_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

End Class
