<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlTecDocReplacement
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
        Me.components = New System.ComponentModel.Container()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ShowVyhledat As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ShowDetail")
        Dim VazbyList As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Vazby")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Blank As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KartaSkupiny")
        Dim OpenKartaProduktu As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ShowDetail")
        Dim CallKartaProduktu As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KartaSkupiny")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ShowProductDetail As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ShowDetail")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.grd = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.VyhledavaniTecDoc_Fill_Panel = New System.Windows.Forms.Panel()
        Me.VyhledavaniTecDoc_Fill_Panel_1 = New System.Windows.Forms.Panel()
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VyhledavaniTecDoc_Fill_Panel.SuspendLayout()
        Me.VyhledavaniTecDoc_Fill_Panel_1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ShowVyhledat})
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance1.Image = My.Resources.Resources.Shortcut_16
        VazbyList.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        VazbyList.SharedPropsInternal.Caption = "Vazby"
        VazbyList.SharedPropsInternal.Tag = "<LS:97#>"
        VazbyList.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Blank, OpenKartaProduktu})
        Appearance2.Image = My.Resources.Resources.Shortcut_16
        CallKartaProduktu.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        CallKartaProduktu.SharedPropsInternal.Caption = "Karta produktu (skupina)"
        CallKartaProduktu.SharedPropsInternal.Tag = "<LS:98#>"
        Appearance4.Image = My.Resources.Resources.Find_16
        ShowProductDetail.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ShowProductDetail.SharedPropsInternal.Caption = "Zobrazit detail položky"
        ShowProductDetail.SharedPropsInternal.Tag = "<LS:99#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {VazbyList, CallKartaProduktu, ShowProductDetail})
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.grd, "Vazby")
        '
        'grd
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.FontData.Name = "Tahoma"
        Me.grd.DisplayLayout.Appearance = Appearance5
        Me.grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Single]
        Me.grd.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.VerticallyAndHorizontally
        Me.grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.Cell
        Me.grd.DisplayLayout.Override.AllowRowLayoutColMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.AllowMoveCells
        Me.grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.VerticallyAndHorizontally
        Me.grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.Cell
        Me.grd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.[Single]
        Me.grd.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.[Single]
        Me.grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grd.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.[Single]
        Me.grd.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
        Me.grd.DisplayLayout.Override.CellPadding = 0
        Me.grd.DisplayLayout.Override.CellSpacing = 0
        Me.grd.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance6.BackColor = System.Drawing.Color.Gainsboro
        Appearance6.BorderColor = System.Drawing.Color.Gainsboro
        Appearance6.BorderColor2 = System.Drawing.Color.Transparent
        Appearance6.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance6.FontData.BoldAsString = "False"
        Appearance6.FontData.ItalicAsString = "False"
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.grd.DisplayLayout.Override.HeaderAppearance = Appearance6
        Me.grd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance7.BackColor = System.Drawing.Color.Azure
        Appearance7.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance7.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance7.BorderColor2 = System.Drawing.Color.Transparent
        Appearance7.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BorderColor = System.Drawing.Color.White
        Appearance8.BorderColor2 = System.Drawing.Color.Transparent
        Appearance8.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.grd.DisplayLayout.Override.RowAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.grd.DisplayLayout.Override.RowSelectorAppearance = Appearance9
        Me.grd.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.StateButton
        Me.grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.grd.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance10.BackColor = System.Drawing.Color.LightCyan
        Appearance10.BackColor2 = System.Drawing.Color.LightBlue
        Appearance10.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance10.BorderColor2 = System.Drawing.Color.White
        Appearance10.BorderColor3DBase = System.Drawing.Color.White
        Appearance10.FontData.Name = "Tahoma"
        Appearance10.ForeColor = System.Drawing.Color.Black
        Me.grd.DisplayLayout.Override.SelectedRowAppearance = Appearance10
        ScrollBarLook1.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
        Me.grd.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(1004, 498)
        Me.grd.TabIndex = 6
        Me.grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        '
        'VyhledavaniTecDoc_Fill_Panel
        '
        Me.VyhledavaniTecDoc_Fill_Panel.BackColor = System.Drawing.Color.White
        Me.VyhledavaniTecDoc_Fill_Panel.Controls.Add(Me.grd)
        Me.VyhledavaniTecDoc_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.VyhledavaniTecDoc_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VyhledavaniTecDoc_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.VyhledavaniTecDoc_Fill_Panel.Name = "VyhledavaniTecDoc_Fill_Panel"
        Me.VyhledavaniTecDoc_Fill_Panel.Size = New System.Drawing.Size(1004, 498)
        Me.VyhledavaniTecDoc_Fill_Panel.TabIndex = 0
        '
        'VyhledavaniTecDoc_Fill_Panel_1
        '
        Me.VyhledavaniTecDoc_Fill_Panel_1.Controls.Add(Me.VyhledavaniTecDoc_Fill_Panel)
        Me.VyhledavaniTecDoc_Fill_Panel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.VyhledavaniTecDoc_Fill_Panel_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VyhledavaniTecDoc_Fill_Panel_1.Location = New System.Drawing.Point(0, 0)
        Me.VyhledavaniTecDoc_Fill_Panel_1.Name = "VyhledavaniTecDoc_Fill_Panel_1"
        Me.VyhledavaniTecDoc_Fill_Panel_1.Size = New System.Drawing.Size(1004, 498)
        Me.VyhledavaniTecDoc_Fill_Panel_1.TabIndex = 1
        '
        '_ctlTecDocReplacement_Toolbars_Dock_Area_Left
        '
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Left.Name = "_ctlTecDocReplacement_Toolbars_Dock_Area_Left"
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 498)
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlTecDocReplacement_Toolbars_Dock_Area_Right
        '
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1004, 0)
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Right.Name = "_ctlTecDocReplacement_Toolbars_Dock_Area_Right"
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 498)
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlTecDocReplacement_Toolbars_Dock_Area_Top
        '
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Top.Name = "_ctlTecDocReplacement_Toolbars_Dock_Area_Top"
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1004, 0)
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlTecDocReplacement_Toolbars_Dock_Area_Bottom
        '
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 498)
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Bottom.Name = "_ctlTecDocReplacement_Toolbars_Dock_Area_Bottom"
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1004, 25)
        Me._ctlTecDocReplacement_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ctlTecDocReplacement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.VyhledavaniTecDoc_Fill_Panel_1)
        Me.Controls.Add(Me._ctlTecDocReplacement_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ctlTecDocReplacement_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ctlTecDocReplacement_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._ctlTecDocReplacement_Toolbars_Dock_Area_Bottom)
        Me.Name = "ctlTecDocReplacement"
        Me.Size = New System.Drawing.Size(1004, 523)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VyhledavaniTecDoc_Fill_Panel.ResumeLayout(False)
        Me.VyhledavaniTecDoc_Fill_Panel_1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents VyhledavaniTecDoc_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents VyhledavaniTecDoc_Fill_Panel_1 As System.Windows.Forms.Panel
    Friend WithEvents _ctlTecDocReplacement_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlTecDocReplacement_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlTecDocReplacement_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlTecDocReplacement_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

End Class
