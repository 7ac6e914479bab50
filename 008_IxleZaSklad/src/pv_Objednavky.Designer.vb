<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pv_Objednavky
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

    'Vyžadováno Návrhářem Windows Form
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: Následující procedura je vyžadována Návrhářem Windows Form
    'Může být upraveno pomocí Návrháře Windows Form.  
    'Neupravovat v editoru kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cislo")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CisloKratke")
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Doprava")
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Odberatel")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Polozky")
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Poznamka")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraDataColumn13 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ID")
        Dim UltraDataColumn15 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Cislo")
        Dim UltraDataColumn16 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("CisloKratke")
        Dim UltraDataColumn18 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Doprava")
        Dim UltraDataColumn20 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Odberatel")
        Dim UltraDataColumn21 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Polozky")
        Dim UltraDataColumn22 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Datum")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Clear")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Grd = New Core.IxleZaGrid()
        Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me.chkVsechnySklady = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnExport = New Ixleza.Controls.IStandardButton()
        Me.btnRefresh = New Ixleza.Controls.IStandardButton()
        Me.btnOpen = New Ixleza.Controls.IStandardButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtFind = New Ixleza.Controls.ITextEditor()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._pv_Objednavky_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pv_Objednavky_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pv_Objednavky_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pv_Objednavky_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVsechnySklady, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.txtFind, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "PopupMenuTool1")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Appearance20.BackColor = System.Drawing.Color.LightGray
        Appearance20.FontData.Name = "Calibri"
        Appearance20.FontData.SizeInPoints = 8.0!
        Me.Grd.DisplayLayout.Appearance = Appearance20
        Me.Grd.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.AutoPreviewMaxLines = 5
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn2.Header.VisiblePosition = 0
        UltraGridColumn2.Hidden = True
        UltraGridColumn2.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn2.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn2.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn2.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn2.Width = 75
        UltraGridColumn8.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance1.FontData.SizeInPoints = 8.0!
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        UltraGridColumn8.CellAppearance = Appearance1
        UltraGridColumn8.Header.VisiblePosition = 1
        UltraGridColumn8.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn8.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn8.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(92, 21)
        UltraGridColumn8.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn8.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn8.Width = 127
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance81.FontData.BoldAsString = "True"
        Appearance81.FontData.SizeInPoints = 16.0!
        Appearance81.TextHAlignAsString = "Center"
        Appearance81.TextVAlignAsString = "Top"
        UltraGridColumn3.CellAppearance = Appearance81
        UltraGridColumn3.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.MinWidth = 90
        UltraGridColumn3.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn3.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn3.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(92, 34)
        UltraGridColumn3.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn3.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn3.Width = 90
        UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance111.FontData.BoldAsString = "True"
        Appearance111.FontData.SizeInPoints = 8.0!
        Appearance111.TextHAlignAsString = "Right"
        Appearance111.TextVAlignAsString = "Middle"
        UltraGridColumn4.CellAppearance = Appearance111
        UltraGridColumn4.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn4.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn4.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(119, 21)
        UltraGridColumn4.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn4.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn4.Width = 127
        UltraGridColumn5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance21.FontData.SizeInPoints = 10.0!
        Appearance21.TextVAlignAsString = "Middle"
        UltraGridColumn5.CellAppearance = Appearance21
        UltraGridColumn5.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.RowLayoutColumnInfo.OriginX = 1
        UltraGridColumn5.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn5.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(153, 21)
        UltraGridColumn5.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn5.RowLayoutColumnInfo.SpanY = 1
        UltraGridColumn5.Width = 127
        UltraGridColumn6.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance56.ForeColor = System.Drawing.Color.Gray
        Appearance56.TextHAlignAsString = "Right"
        Appearance56.TextVAlignAsString = "Bottom"
        UltraGridColumn6.CellAppearance = Appearance56
        UltraGridColumn6.CellMultiLine = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.RowLayoutColumnInfo.OriginX = 3
        UltraGridColumn6.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn6.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(36, 30)
        UltraGridColumn6.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn6.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn6.Width = 89
        UltraGridColumn7.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Hidden = True
        UltraGridColumn7.RowLayoutColumnInfo.OriginX = 12
        UltraGridColumn7.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn7.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn7.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn7.Width = 114
        Appearance40.FontData.SizeInPoints = 9.0!
        Appearance40.ForeColor = System.Drawing.Color.RoyalBlue
        Appearance40.TextHAlignAsString = "Left"
        Appearance40.TextVAlignAsString = "Top"
        UltraGridColumn1.CellAppearance = Appearance40
        UltraGridColumn1.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn1.Header.VisiblePosition = 7
        UltraGridColumn1.RowLayoutColumnInfo.OriginX = 1
        UltraGridColumn1.RowLayoutColumnInfo.OriginY = 1
        UltraGridColumn1.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(236, 23)
        UltraGridColumn1.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn1.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn2, UltraGridColumn8, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn1})
        UltraGridBand1.Indentation = 0
        UltraGridBand1.IndentationGroupByRow = 0
        UltraGridBand1.IndentationGroupByRowExpansionIndicator = 0
        UltraGridBand1.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        UltraGridBand1.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridBand1.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance9.BackColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.EmptyRowSettings.EmptyAreaAppearance = Appearance9
        Me.Grd.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grd.DisplayLayout.EmptyRowSettings.Style = Infragistics.Win.UltraWinGrid.EmptyRowStyle.ExtendFirstCell
        Me.Grd.DisplayLayout.InterBandSpacing = 0
        Me.Grd.DisplayLayout.MaxRowScrollRegions = 1
        Appearance16.BorderColor = System.Drawing.Color.Transparent
        Appearance16.BorderColor2 = System.Drawing.Color.Transparent
        Appearance16.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.ActiveRowAppearance = Appearance16
        Me.Grd.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.Grd.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.Grd.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.Grd.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.Grd.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.AllowGroupMoving = Infragistics.Win.UltraWinGrid.AllowGroupMoving.NotAllowed
        Me.Grd.DisplayLayout.Override.AllowGroupSwapping = Infragistics.Win.UltraWinGrid.AllowGroupSwapping.NotAllowed
        Me.Grd.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutColMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.Grd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleFilterCell = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.Grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleSpecialRowSeparator = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.Grd.DisplayLayout.Override.BorderStyleTemplateAddRow = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007ScrollbarButton
        Appearance102.BackColor = System.Drawing.Color.Transparent
        Appearance102.BackColor2 = System.Drawing.Color.Transparent
        Appearance102.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance102.BorderColor = System.Drawing.Color.Silver
        Me.Grd.DisplayLayout.Override.CellAppearance = Appearance102
        Me.Grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grd.DisplayLayout.Override.CellPadding = 1
        Me.Grd.DisplayLayout.Override.CellSpacing = 1
        Me.Grd.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.VisibleRows
        Me.Grd.DisplayLayout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Never
        Me.Grd.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.Grd.DisplayLayout.Override.FilterComparisonType = Infragistics.Win.UltraWinGrid.FilterComparisonType.CaseInsensitive
        Appearance36.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance36.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassTop50
        Appearance36.BorderColor = System.Drawing.Color.Gainsboro
        Appearance36.BorderColor2 = System.Drawing.Color.Transparent
        Appearance36.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.FontData.ItalicAsString = "False"
        Appearance36.FontData.Name = "Calibri"
        Appearance36.FontData.SizeInPoints = 8.0!
        Appearance36.ForeColor = System.Drawing.Color.Black
        Appearance36.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacterWithLineLimit
        Me.Grd.DisplayLayout.Override.HeaderAppearance = Appearance36
        Me.Grd.DisplayLayout.Override.HeaderPlacement = Infragistics.Win.UltraWinGrid.HeaderPlacement.FixedOnTop
        Me.Grd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassTop50
        Me.Grd.DisplayLayout.Override.HotTrackHeaderAppearance = Appearance13
        Appearance15.BackColor = System.Drawing.Color.Azure
        Appearance15.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance15.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance15.BorderColor2 = System.Drawing.Color.Transparent
        Appearance15.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance15.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance15.FontData.UnderlineAsString = "False"
        Me.Grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance15
        Appearance35.BackColor = System.Drawing.Color.White
        Appearance35.BackColor2 = System.Drawing.Color.White
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance35.BorderColor = System.Drawing.Color.Gainsboro
        Appearance35.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.RowAppearance = Appearance35
        Appearance95.BackColor = System.Drawing.Color.Transparent
        Appearance95.BackColor2 = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.RowPreviewAppearance = Appearance95
        Appearance93.BackColor = System.Drawing.Color.White
        Appearance93.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance93.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.Grd.DisplayLayout.Override.RowSelectorAppearance = Appearance93
        Me.Grd.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.Standard
        Me.Grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.Grd.DisplayLayout.Override.RowSizingArea = Infragistics.Win.UltraWinGrid.RowSizingArea.EntireRow
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 1
        Appearance78.BackColor = System.Drawing.Color.Transparent
        Appearance78.BackColor2 = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.SelectedCellAppearance = Appearance78
        Appearance82.BackColor = System.Drawing.Color.FromArgb(CType(CType(3, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(244, Byte), Integer))
        Appearance82.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(227, Byte), Integer))
        Appearance82.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance82.BorderColor = System.Drawing.Color.Transparent
        Appearance82.BorderColor2 = System.Drawing.Color.Transparent
        Appearance82.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance82.FontData.Name = "Calibri"
        Appearance82.ForeColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.Override.SelectedRowAppearance = Appearance82
        Me.Grd.DisplayLayout.Override.SpecialRowSeparator = Infragistics.Win.UltraWinGrid.SpecialRowSeparator.None
        Appearance99.BackColor = System.Drawing.Color.Red
        Me.Grd.DisplayLayout.Override.SpecialRowSeparatorAppearance = Appearance99
        Me.Grd.DisplayLayout.Override.SpecialRowSeparatorHeight = 1
        Appearance100.BackColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.Override.SummaryFooterAppearance = Appearance100
        Appearance101.BackColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance101
        Appearance24.BackColor = System.Drawing.Color.White
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Override.SummaryValueAppearance = Appearance24
        Me.Grd.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[False]
        ScrollBarLook1.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.BothAtRightBottom
        ScrollBarLook1.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[True]
        ScrollBarLook1.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2010
        Me.Grd.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.Grd.DisplayLayout.Scrollbars = Infragistics.Win.UltraWinGrid.Scrollbars.Vertical
        Me.Grd.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Appearance19.BackColor = System.Drawing.Color.Red
        Me.Grd.DisplayLayout.SplitterBarVerticalAppearance = Appearance19
        Me.Grd.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 45)
        Me.Grd.Margin = New System.Windows.Forms.Padding(0)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(381, 256)
        Me.Grd.SyncWithCurrencyManager = False
        Me.Grd.TabIndex = 251
        Me.Grd.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        Me.Grd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraDataSource1
        '
        UltraDataColumn13.DataType = GetType(Integer)
        UltraDataColumn21.DataType = GetType(Integer)
        UltraDataColumn22.DataType = GetType(Date)
        Me.UltraDataSource1.Band.Columns.AddRange(New Object() {UltraDataColumn13, UltraDataColumn15, UltraDataColumn16, UltraDataColumn18, UltraDataColumn20, UltraDataColumn21, UltraDataColumn22})
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 301)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.AxGridInfo1.Size = New System.Drawing.Size(381, 18)
        Me.AxGridInfo1.TabIndex = 252
        Me.AxGridInfo1.ViewHidden = False
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = True
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = False
        '
        'chkVsechnySklady
        '
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance2.TextHAlignAsString = "Right"
        Me.chkVsechnySklady.Appearance = Appearance2
        Me.chkVsechnySklady.BackColor = System.Drawing.Color.Transparent
        Me.chkVsechnySklady.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVsechnySklady.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVsechnySklady.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkVsechnySklady.Location = New System.Drawing.Point(230, 10)
        Me.chkVsechnySklady.Name = "chkVsechnySklady"
        Me.chkVsechnySklady.Size = New System.Drawing.Size(141, 45)
        Me.chkVsechnySklady.TabIndex = 262
        Me.chkVsechnySklady.Tag = "<LS:326#>"
        Me.chkVsechnySklady.Text = "Všechny sklady"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.btnExport)
        Me.Panel1.Controls.Add(Me.chkVsechnySklady)
        Me.Panel1.Controls.Add(Me.btnRefresh)
        Me.Panel1.Controls.Add(Me.btnOpen)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 319)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel1.Size = New System.Drawing.Size(381, 110)
        Me.Panel1.TabIndex = 267
        '
        'btnExport
        '
        Appearance30.BackColor = System.Drawing.Color.White
        Appearance30.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Appearance30.BorderColor2 = System.Drawing.Color.White
        Appearance30.BorderColor3DBase = System.Drawing.Color.LightGray
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.FontData.Name = "Calibri"
        Appearance30.FontData.SizeInPoints = 8.25!
        Appearance30.FontData.StrikeoutAsString = "False"
        Appearance30.Image = My.Resources.Resources.Export_24
        Appearance30.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance30.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance30.TextHAlignAsString = "Right"
        Appearance30.TextVAlignAsString = "Bottom"
        Me.btnExport.Appearance = Appearance30
        Me.btnExport.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btnExport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExport.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnExport.Location = New System.Drawing.Point(261, 55)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Padding = New System.Drawing.Size(5, 0)
        Me.btnExport.ShowOutline = False
        Me.btnExport.Size = New System.Drawing.Size(110, 45)
        Me.btnExport.TabIndex = 263
        Me.btnExport.Tag = "<LS:383#>"
        Me.btnExport.Text = "Export"
        Me.btnExport.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.btnExport.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnRefresh
        '
        Appearance14.BackColor = System.Drawing.Color.White
        Appearance14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Appearance14.BorderColor2 = System.Drawing.Color.White
        Appearance14.BorderColor3DBase = System.Drawing.Color.LightGray
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.Name = "Calibri"
        Appearance14.FontData.SizeInPoints = 8.25!
        Appearance14.FontData.StrikeoutAsString = "False"
        Appearance14.Image = My.Resources.Resources.Refresh_48
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance14.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Bottom"
        Me.btnRefresh.Appearance = Appearance14
        Me.btnRefresh.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRefresh.ImageSize = New System.Drawing.Size(48, 48)
        Me.btnRefresh.Location = New System.Drawing.Point(120, 10)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.ShowOutline = False
        Me.btnRefresh.Size = New System.Drawing.Size(110, 90)
        Me.btnRefresh.TabIndex = 264
        Me.btnRefresh.Tag = "<LS:384#>"
        Me.btnRefresh.Text = "Aktualizovat"
        Me.btnRefresh.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.btnRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnOpen
        '
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Appearance17.BorderColor2 = System.Drawing.Color.White
        Appearance17.BorderColor3DBase = System.Drawing.Color.LightGray
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.FontData.Name = "Calibri"
        Appearance17.FontData.SizeInPoints = 8.25!
        Appearance17.FontData.StrikeoutAsString = "False"
        Appearance17.Image = My.Resources.Resources.Shortcut_48
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Bottom"
        Me.btnOpen.Appearance = Appearance17
        Me.btnOpen.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btnOpen.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnOpen.ImageSize = New System.Drawing.Size(48, 48)
        Me.btnOpen.Location = New System.Drawing.Point(10, 10)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.ShowOutline = False
        Me.btnOpen.Size = New System.Drawing.Size(110, 90)
        Me.btnOpen.TabIndex = 1
        Me.btnOpen.Tag = "<LS:382#>"
        Me.btnOpen.Text = "Otevřít"
        Me.btnOpen.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.btnOpen.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.txtFind)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(381, 45)
        Me.Panel2.TabIndex = 268
        '
        'txtFind
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.Image = My.Resources.Resources.Find_32
        Me.txtFind.Appearance = Appearance3
        Me.txtFind.AutoSize = False
        Me.txtFind.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.FontData.SizeInPoints = 8.0!
        Appearance5.Image = My.Resources.Resources.Delete
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Bottom"
        EditorButton1.Appearance = Appearance5
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton1.Key = "Clear"
        EditorButton1.Text = ""
        EditorButton1.Visible = False
        EditorButton1.Width = 40
        Me.txtFind.ButtonsRight.Add(EditorButton1)
        Me.txtFind.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFind.Font = New System.Drawing.Font("Calibri", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtFind.Location = New System.Drawing.Point(5, 5)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.NullText = "Type text to search..."
        Appearance31.FontData.BoldAsString = "False"
        Appearance31.FontData.ItalicAsString = "False"
        Appearance31.FontData.SizeInPoints = 8.0!
        Appearance31.ForeColor = System.Drawing.Color.Gray
        Appearance31.TextHAlignAsString = "Right"
        Appearance31.TextVAlignAsString = "Bottom"
        Me.txtFind.NullTextAppearance = Appearance31
        Me.txtFind.Size = New System.Drawing.Size(371, 35)
        Me.txtFind.TabIndex = 0
        Me.txtFind.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenuTool1"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8})
        Appearance7.Image = My.Resources.Resources.refresh_16
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool7.SharedPropsInternal.Caption = "Aktualizovat"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool7})
        '
        '_pv_Objednavky_Toolbars_Dock_Area_Left
        '
        Me._pv_Objednavky_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pv_Objednavky_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._pv_Objednavky_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pv_Objednavky_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pv_Objednavky_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._pv_Objednavky_Toolbars_Dock_Area_Left.Name = "_pv_Objednavky_Toolbars_Dock_Area_Left"
        Me._pv_Objednavky_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 429)
        Me._pv_Objednavky_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pv_Objednavky_Toolbars_Dock_Area_Right
        '
        Me._pv_Objednavky_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pv_Objednavky_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._pv_Objednavky_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pv_Objednavky_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pv_Objednavky_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(381, 0)
        Me._pv_Objednavky_Toolbars_Dock_Area_Right.Name = "_pv_Objednavky_Toolbars_Dock_Area_Right"
        Me._pv_Objednavky_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 429)
        Me._pv_Objednavky_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pv_Objednavky_Toolbars_Dock_Area_Top
        '
        Me._pv_Objednavky_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pv_Objednavky_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._pv_Objednavky_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pv_Objednavky_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pv_Objednavky_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pv_Objednavky_Toolbars_Dock_Area_Top.Name = "_pv_Objednavky_Toolbars_Dock_Area_Top"
        Me._pv_Objednavky_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(381, 0)
        Me._pv_Objednavky_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pv_Objednavky_Toolbars_Dock_Area_Bottom
        '
        Me._pv_Objednavky_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pv_Objednavky_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._pv_Objednavky_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pv_Objednavky_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pv_Objednavky_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 429)
        Me._pv_Objednavky_Toolbars_Dock_Area_Bottom.Name = "_pv_Objednavky_Toolbars_Dock_Area_Bottom"
        Me._pv_Objednavky_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(381, 0)
        Me._pv_Objednavky_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'pv_Objednavky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.AxGridInfo1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me._pv_Objednavky_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._pv_Objednavky_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._pv_Objednavky_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._pv_Objednavky_Toolbars_Dock_Area_Bottom)
        Me.Name = "pv_Objednavky"
        Me.Size = New System.Drawing.Size(381, 429)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVsechnySklady, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.txtFind, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents chkVsechnySklady As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnOpen As Ixleza.Controls.IStandardButton
    Friend WithEvents btnExport As Ixleza.Controls.IStandardButton
    Friend WithEvents btnRefresh As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtFind As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _pv_Objednavky_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pv_Objednavky_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pv_Objednavky_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pv_Objednavky_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
