<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlSeasonMinMax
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
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("delete")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("delete")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeColumnSet1 As Infragistics.Win.UltraWinTree.UltraTreeColumnSet = New Infragistics.Win.UltraWinTree.UltraTreeColumnSet
        Dim UltraTreeColumn_Sezona As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeColumn_Obdobi As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeColumn_Min As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn
        Dim UltraTreeColumn_Max As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeColumn_Datum As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeColumn_Uzivatel As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode4 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("MainTools")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Config")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Config")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.nmMinimum = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmMaximum = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.treeStructure = New Ixleza.Controls.ITreeView
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.nmMinimum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMaximum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.treeStructure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EditorButton1
        '
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton1.Appearance = Appearance1
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        EditorButton1.Key = "delete"
        EditorButton1.Visible = False
        Me.nmMinimum.ButtonsRight.Add(EditorButton1)
        Me.nmMinimum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.nmMinimum.FormatString = "#0.00"
        Me.nmMinimum.Location = New System.Drawing.Point(220, 168)
        Me.nmMinimum.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMinimum.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMinimum.MaskInput = "nnn.nn"
        Me.nmMinimum.Name = "nmMinimum"
        Me.nmMinimum.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmMinimum.Size = New System.Drawing.Size(85, 21)
        Me.nmMinimum.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmMinimum.TabIndex = 6
        Me.nmMinimum.Visible = False
        '
        'EditorButton2
        '
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton2.Appearance = Appearance2
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        EditorButton2.Key = "delete"
        EditorButton2.Visible = False
        Me.nmMaximum.ButtonsRight.Add(EditorButton2)
        Me.nmMaximum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.nmMaximum.FormatString = "#0.00"
        Me.nmMaximum.Location = New System.Drawing.Point(220, 207)
        Me.nmMaximum.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMaximum.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMaximum.MaskInput = "nnn.nn"
        Me.nmMaximum.Name = "nmMaximum"
        Me.nmMaximum.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmMaximum.Size = New System.Drawing.Size(85, 21)
        Me.nmMaximum.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmMaximum.TabIndex = 7
        Me.nmMaximum.Visible = False
        '
        'treeStructure
        '
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.treeStructure.Appearance = Appearance3
        Me.treeStructure.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.treeStructure.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Appearance4.ForeColor = System.Drawing.Color.Black
        Me.treeStructure.ColumnSettings.CellAppearance = Appearance4
        Me.treeStructure.ColumnSettings.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        UltraTreeColumnSet1.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        UltraTreeColumn_Sezona.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Disabled
        UltraTreeColumn_Sezona.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        UltraTreeColumn_Sezona.DataType = GetType(String)
        Appearance5.TextHAlignAsString = "Left"
        UltraTreeColumn_Sezona.HeaderAppearance = Appearance5
        UltraTreeColumn_Sezona.Key = "Sezona"
        UltraTreeColumn_Sezona.LayoutInfo.PreferredCellSize = New System.Drawing.Size(120, 0)
        UltraTreeColumn_Sezona.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(120, 0)
        UltraTreeColumn_Sezona.LayoutInfo.SpanX = 2
        UltraTreeColumn_Sezona.LayoutInfo.SpanY = 2
        UltraTreeColumn_Sezona.Text = "Sezóna"
        UltraTreeColumn_Obdobi.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Appearance6.ForeColor = System.Drawing.Color.Gray
        Appearance6.TextHAlignAsString = "Center"
        UltraTreeColumn_Obdobi.CellAppearance = Appearance6
        UltraTreeColumn_Obdobi.DataType = GetType(String)
        UltraTreeColumn_Obdobi.Key = "Obdobi"
        UltraTreeColumn_Obdobi.LayoutInfo.MinimumCellSize = New System.Drawing.Size(40, 0)
        UltraTreeColumn_Obdobi.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(40, 0)
        UltraTreeColumn_Obdobi.LayoutInfo.PreferredCellSize = New System.Drawing.Size(100, 0)
        UltraTreeColumn_Obdobi.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(100, 0)
        UltraTreeColumn_Obdobi.Text = "Období"
        UltraTreeColumn_Min.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Full
        UltraTreeColumn_Min.AutoSizeMode = Infragistics.Win.UltraWinTree.ColumnAutoSizeMode.None
        UltraTreeColumn_Min.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        UltraTreeColumn_Min.DataType = GetType(Decimal)
        UltraTreeColumn_Min.EditorComponent = Me.nmMinimum
        UltraTreeColumn_Min.Format = "#0.00"
        UltraTreeColumn_Min.Key = "Min"
        UltraTreeColumn_Min.LayoutInfo.AllowCellSizing = Infragistics.Win.UltraWinTree.LayoutSizing.None
        UltraTreeColumn_Min.LayoutInfo.MinimumCellSize = New System.Drawing.Size(40, 0)
        UltraTreeColumn_Min.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(40, 0)
        UltraTreeColumn_Min.LayoutInfo.PreferredCellSize = New System.Drawing.Size(80, 0)
        UltraTreeColumn_Min.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(80, 0)
        UltraTreeColumn_Min.Text = "Minimum"
        UltraTreeColumn_Max.AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Full
        UltraTreeColumn_Max.AutoSizeMode = Infragistics.Win.UltraWinTree.ColumnAutoSizeMode.None
        UltraTreeColumn_Max.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Appearance7.BackColor = System.Drawing.Color.LemonChiffon
        Appearance7.BorderColor = System.Drawing.Color.Gray
        UltraTreeColumn_Max.CellAppearance = Appearance7
        UltraTreeColumn_Max.DataType = GetType(Decimal)
        UltraTreeColumn_Max.EditorComponent = Me.nmMaximum
        UltraTreeColumn_Max.Format = "#0.00"
        UltraTreeColumn_Max.Key = "Max"
        UltraTreeColumn_Max.LayoutInfo.MinimumCellSize = New System.Drawing.Size(40, 0)
        UltraTreeColumn_Max.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(40, 0)
        UltraTreeColumn_Max.LayoutInfo.PreferredCellSize = New System.Drawing.Size(80, 0)
        UltraTreeColumn_Max.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(80, 0)
        UltraTreeColumn_Max.Text = "Maximum"
        UltraTreeColumn_Datum.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        Appearance8.TextHAlignAsString = "Center"
        UltraTreeColumn_Datum.CellAppearance = Appearance8
        UltraTreeColumn_Datum.Format = "dd.MM.yyyy HH:mm"
        UltraTreeColumn_Datum.Key = "Datum"
        UltraTreeColumn_Datum.LayoutInfo.PreferredCellSize = New System.Drawing.Size(100, 0)
        UltraTreeColumn_Datum.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(100, 0)
        UltraTreeColumn_Datum.Text = "Aktualizováno"
        UltraTreeColumn_Uzivatel.ButtonDisplayStyle = Infragistics.Win.UltraWinTree.ButtonDisplayStyle.Never
        UltraTreeColumn_Uzivatel.Key = "Uzivatel"
        UltraTreeColumn_Uzivatel.LayoutInfo.PreferredCellSize = New System.Drawing.Size(100, 0)
        UltraTreeColumn_Uzivatel.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(100, 0)
        UltraTreeColumn_Uzivatel.Text = "Aktualizoval"
        UltraTreeColumnSet1.Columns.Add(UltraTreeColumn_Sezona)
        UltraTreeColumnSet1.Columns.Add(UltraTreeColumn_Obdobi)
        UltraTreeColumnSet1.Columns.Add(UltraTreeColumn_Min)
        UltraTreeColumnSet1.Columns.Add(UltraTreeColumn_Max)
        UltraTreeColumnSet1.Columns.Add(UltraTreeColumn_Datum)
        UltraTreeColumnSet1.Columns.Add(UltraTreeColumn_Uzivatel)
        Me.treeStructure.ColumnSettings.RootColumnSet = UltraTreeColumnSet1
        Me.treeStructure.DisplayStyle = Infragistics.Win.UltraWinTree.UltraTreeDisplayStyle.WindowsVista
        Me.treeStructure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeStructure.HideExpansionIndicators = Infragistics.Win.UltraWinTree.HideExpansionIndicators.True
        Me.treeStructure.HideSelection = False
        Me.treeStructure.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.treeStructure.Location = New System.Drawing.Point(0, 50)
        Me.treeStructure.Name = "treeStructure"
        Me.treeStructure.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        UltraTreeNode2.Text = ""
        UltraTreeNode3.Text = ""
        UltraTreeNode4.Text = ""
        Me.treeStructure.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode2, UltraTreeNode3, UltraTreeNode4})
        Override1.CellClickAction = Infragistics.Win.UltraWinTree.CellClickAction.EditCell
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Override1.ShowEditorButtons = Infragistics.Win.UltraWinTree.ShowEditorButtons.MouseEnter
        Override1.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand
        Me.treeStructure.Override = Override1
        Me.treeStructure.ScrollBounds = Infragistics.Win.UltraWinTree.ScrollBounds.ScrollToFill
        Me.treeStructure.Size = New System.Drawing.Size(516, 307)
        Me.treeStructure.TabIndex = 5
        Me.treeStructure.UseAppStyling = False
        Me.treeStructure.ViewStyle = Infragistics.Win.UltraWinTree.ViewStyle.OutlookExpress
        '
        '_ctlSeasonMinMax_Toolbars_Dock_Area_Left
        '
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 50)
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Left.Name = "_ctlSeasonMinMax_Toolbars_Dock_Area_Left"
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 307)
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, LabelTool1, ButtonTool2})
        UltraToolbar1.Text = "MainTools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Appearance9.Image = Global.IxleZa.Sklad.My.Resources.Resources.refresh_16
        ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool1.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        LabelTool2.SharedPropsInternal.Spring = True
        Appearance10.Image = Global.IxleZa.Sklad.My.Resources.Resources.Options_16
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        ButtonTool3.SharedPropsInternal.Caption = "Nastavení sezón"
        ButtonTool3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, LabelTool2, ButtonTool3})
        '
        '_ctlSeasonMinMax_Toolbars_Dock_Area_Right
        '
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(516, 50)
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Right.Name = "_ctlSeasonMinMax_Toolbars_Dock_Area_Right"
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 307)
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlSeasonMinMax_Toolbars_Dock_Area_Top
        '
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Top.Name = "_ctlSeasonMinMax_Toolbars_Dock_Area_Top"
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(516, 50)
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlSeasonMinMax_Toolbars_Dock_Area_Bottom
        '
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 357)
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Bottom.Name = "_ctlSeasonMinMax_Toolbars_Dock_Area_Bottom"
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(516, 0)
        Me._ctlSeasonMinMax_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ctlSeasonMinMax
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.nmMaximum)
        Me.Controls.Add(Me.nmMinimum)
        Me.Controls.Add(Me.treeStructure)
        Me.Controls.Add(Me._ctlSeasonMinMax_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ctlSeasonMinMax_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ctlSeasonMinMax_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._ctlSeasonMinMax_Toolbars_Dock_Area_Top)
        Me.Name = "ctlSeasonMinMax"
        Me.Size = New System.Drawing.Size(516, 357)
        CType(Me.nmMinimum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMaximum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.treeStructure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents nmMaximum As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmMinimum As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents treeStructure As Ixleza.Controls.ITreeView
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _ctlSeasonMinMax_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlSeasonMinMax_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlSeasonMinMax_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlSeasonMinMax_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

End Class
