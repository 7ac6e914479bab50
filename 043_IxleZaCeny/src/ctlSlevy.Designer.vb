<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlSlevy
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
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("delete")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("delete")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeColumnSet1 As Infragistics.Win.UltraWinTree.UltraTreeColumnSet = New Infragistics.Win.UltraWinTree.UltraTreeColumnSet
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNodeColumn1 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeNodeColumn2 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeNodeColumn3 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn
        Dim UltraTreeNodeColumn4 As Infragistics.Win.UltraWinTree.UltraTreeNodeColumn = New Infragistics.Win.UltraWinTree.UltraTreeNodeColumn
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Me.nmRabat = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmMinMarze = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.treeStructure = New Ixleza.Controls.ITreeView
        CType(Me.nmRabat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMinMarze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.treeStructure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'nmRabat
        '
        Appearance1.Image = Global.IxleZa.Ceny.My.Resources.Resources.RecycleBin_16
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton1.Appearance = Appearance1
        EditorButton1.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        EditorButton1.Key = "delete"
        EditorButton1.Visible = False
        Me.nmRabat.ButtonsRight.Add(EditorButton1)
        Me.nmRabat.DisplayStyle = CType(8, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.nmRabat.FormatString = "#0.00"
        Me.nmRabat.Location = New System.Drawing.Point(220, 168)
        Me.nmRabat.MaskClipMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nmRabat.MaskDisplayMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nmRabat.MaskInput = "nnn.nn"
        Me.nmRabat.Name = "nmRabat"
        Me.nmRabat.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nmRabat.Size = New System.Drawing.Size(85, 21)
        Me.nmRabat.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nmRabat.TabIndex = 3
        Me.nmRabat.Visible = False
        '
        'nmMinMarze
        '
        Appearance2.Image = Global.IxleZa.Ceny.My.Resources.Resources.RecycleBin_16
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton2.Appearance = Appearance2
        EditorButton2.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        EditorButton2.Key = "delete"
        EditorButton2.Visible = False
        Me.nmMinMarze.ButtonsRight.Add(EditorButton2)
        Me.nmMinMarze.DisplayStyle = CType(8, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.nmMinMarze.FormatString = "#0.00"
        Me.nmMinMarze.Location = New System.Drawing.Point(220, 207)
        Me.nmMinMarze.MaskClipMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nmMinMarze.MaskDisplayMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nmMinMarze.MaskInput = "nnn.nn"
        Me.nmMinMarze.Name = "nmMinMarze"
        Me.nmMinMarze.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nmMinMarze.Size = New System.Drawing.Size(85, 21)
        Me.nmMinMarze.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nmMinMarze.TabIndex = 4
        Me.nmMinMarze.Visible = False
        '
        'treeStructure
        '
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.treeStructure.Appearance = Appearance3
        Me.treeStructure.AutoTranslateColumns = True
        Me.treeStructure.AutoTranslateItems = False
        Me.treeStructure.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Appearance4.BorderColor = System.Drawing.Color.Crimson
        Me.treeStructure.ColumnSettings.ActiveCellAppearance = Appearance4
        Me.treeStructure.ColumnSettings.AutoFitColumns = CType(1, Infragistics.Win.UltraWinTree.AutoFitColumns)
        Appearance5.BorderColor = System.Drawing.Color.Gainsboro
        Me.treeStructure.ColumnSettings.CellAppearance = Appearance5
        Me.treeStructure.ColumnSettings.HeaderStyle = CType(3, Infragistics.Win.HeaderStyle)
        UltraTreeColumnSet1.BorderStyleCell = CType(4, Infragistics.Win.UIElementBorderStyle)
        UltraTreeNodeColumn1.AllowCellEdit = CType(1, Infragistics.Win.UltraWinTree.AllowCellEdit)
        UltraTreeNodeColumn1.ButtonDisplayStyle = CType(0, Infragistics.Win.UltraWinTree.ButtonDisplayStyle)
        UltraTreeNodeColumn1.DataType = GetType(String)
        Appearance6.TextHAlignAsString = "Left"
        UltraTreeNodeColumn1.HeaderAppearance = Appearance6
        UltraTreeNodeColumn1.Key = "Nazev"
        UltraTreeNodeColumn1.LayoutInfo.PreferredCellSize = New System.Drawing.Size(170, 0)
        UltraTreeNodeColumn1.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(170, 0)
        UltraTreeNodeColumn1.LayoutInfo.SpanX = 2
        UltraTreeNodeColumn1.LayoutInfo.SpanY = 2
        UltraTreeNodeColumn1.Text = "OC"
        UltraTreeNodeColumn2.ButtonDisplayStyle = CType(0, Infragistics.Win.UltraWinTree.ButtonDisplayStyle)
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Appearance7.TextHAlignAsString = "Right"
        UltraTreeNodeColumn2.CellAppearance = Appearance7
        UltraTreeNodeColumn2.DataType = GetType(Decimal)
        UltraTreeNodeColumn2.Format = "#0.00"
        UltraTreeNodeColumn2.Key = "RabatOrig"
        UltraTreeNodeColumn2.LayoutInfo.MinimumCellSize = New System.Drawing.Size(40, 0)
        UltraTreeNodeColumn2.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(40, 0)
        UltraTreeNodeColumn2.LayoutInfo.PreferredCellSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn2.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn2.Text = "Obecný rabat (%)"
        UltraTreeNodeColumn3.AllowCellEdit = CType(4, Infragistics.Win.UltraWinTree.AllowCellEdit)
        UltraTreeNodeColumn3.AutoSizeMode = CType(1, Infragistics.Win.UltraWinTree.ColumnAutoSizeMode)
        UltraTreeNodeColumn3.ButtonDisplayStyle = CType(0, Infragistics.Win.UltraWinTree.ButtonDisplayStyle)
        UltraTreeNodeColumn3.DataType = GetType(Decimal)
        UltraTreeNodeColumn3.EditorComponent = Me.nmRabat
        UltraTreeNodeColumn3.Format = "#0.00"
        UltraTreeNodeColumn3.Key = "Rabat"
        UltraTreeNodeColumn3.LayoutInfo.AllowCellSizing = CType(1, Infragistics.Win.UltraWinTree.LayoutSizing)
        UltraTreeNodeColumn3.LayoutInfo.MinimumCellSize = New System.Drawing.Size(40, 0)
        UltraTreeNodeColumn3.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(40, 0)
        UltraTreeNodeColumn3.LayoutInfo.PreferredCellSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn3.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn3.Text = "Rabat (%)"
        UltraTreeNodeColumn4.AllowCellEdit = CType(4, Infragistics.Win.UltraWinTree.AllowCellEdit)
        UltraTreeNodeColumn4.AutoSizeMode = CType(1, Infragistics.Win.UltraWinTree.ColumnAutoSizeMode)
        UltraTreeNodeColumn4.ButtonDisplayStyle = CType(0, Infragistics.Win.UltraWinTree.ButtonDisplayStyle)
        Appearance8.BackColor = System.Drawing.Color.LemonChiffon
        Appearance8.BorderColor = System.Drawing.Color.Gray
        UltraTreeNodeColumn4.CellAppearance = Appearance8
        UltraTreeNodeColumn4.DataType = GetType(Decimal)
        UltraTreeNodeColumn4.EditorComponent = Me.nmMinMarze
        UltraTreeNodeColumn4.Format = "#0.00"
        UltraTreeNodeColumn4.Key = "MinMarze"
        UltraTreeNodeColumn4.LayoutInfo.MinimumCellSize = New System.Drawing.Size(40, 0)
        UltraTreeNodeColumn4.LayoutInfo.MinimumLabelSize = New System.Drawing.Size(40, 0)
        UltraTreeNodeColumn4.LayoutInfo.PreferredCellSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn4.LayoutInfo.PreferredLabelSize = New System.Drawing.Size(80, 0)
        UltraTreeNodeColumn4.Text = "Min. Marže (%)"
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn1)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn2)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn3)
        UltraTreeColumnSet1.Columns.Add(UltraTreeNodeColumn4)
        Me.treeStructure.ColumnSettings.RootColumnSet = UltraTreeColumnSet1
        Me.treeStructure.DisplayStyle = CType(2, Infragistics.Win.UltraWinTree.UltraTreeDisplayStyle)
        Me.treeStructure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeStructure.HideExpansionIndicators = CType(1, Infragistics.Win.UltraWinTree.HideExpansionIndicators)
        Me.treeStructure.HideSelection = False
        Me.treeStructure.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.treeStructure.Location = New System.Drawing.Point(0, 0)
        Me.treeStructure.Name = "treeStructure"
        Me.treeStructure.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        UltraTreeNode1.Text = ""
        UltraTreeNode2.Text = ""
        UltraTreeNode3.Text = ""
        Me.treeStructure.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1, UltraTreeNode2, UltraTreeNode3})
        Override1.CellClickAction = CType(1, Infragistics.Win.UltraWinTree.CellClickAction)
        Override1.SelectionType = CType(1, Infragistics.Win.UltraWinTree.SelectType)
        Override1.ShowEditorButtons = CType(5, Infragistics.Win.UltraWinTree.ShowEditorButtons)
        Override1.ShowExpansionIndicator = CType(3, Infragistics.Win.UltraWinTree.ShowExpansionIndicator)
        Me.treeStructure.Override = Override1
        Me.treeStructure.ScrollBounds = CType(0, Infragistics.Win.UltraWinTree.ScrollBounds)
        Me.treeStructure.Size = New System.Drawing.Size(381, 356)
        Me.treeStructure.TabIndex = 1
        Me.treeStructure.UseAppStyling = False
        Me.treeStructure.ViewStyle = CType(2, Infragistics.Win.UltraWinTree.ViewStyle)
        '
        'ctlSlevy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.nmMinMarze)
        Me.Controls.Add(Me.nmRabat)
        Me.Controls.Add(Me.treeStructure)
        Me.Name = "ctlSlevy"
        Me.Size = New System.Drawing.Size(381, 356)
        CType(Me.nmRabat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMinMarze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.treeStructure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents nmRabat As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmMinMarze As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents treeStructure As Ixleza.Controls.ITreeView

End Class
