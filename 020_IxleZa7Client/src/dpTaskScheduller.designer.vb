<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dpTaskScheduller
    Inherits Ixleza.Controls.IMDIDockableControl

    'Control overrides dispose to clean up the component list.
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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Control Designer
    ' It can be modified using the Control Designer.
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dpTaskScheduller))
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DIC", -2081784699)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DR", -2081784698)
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nazev")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Iko1")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tools")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Typ")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Time")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Me.btnRunTask = New Ixleza.Controls.IFormButton()
        Me.UltraControlContainerEditor1 = New Infragistics.Win.UltraWinEditors.UltraControlContainerEditor(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.IFormButton1 = New Ixleza.Controls.IFormButton()
        Me.DockingPanesGrid1 = New IxleZa._7.Client.DockingPanesGrid()
        CType(Me.UltraControlContainerEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.DockingPanesGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnRunTask
        '
        Me.btnRunTask.AutoTranslate = True
        Me.btnRunTask.BackColor = System.Drawing.Color.Transparent
        Me.btnRunTask.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office2007Black
        Me.btnRunTask.Image = Global.IxleZa._7.Client.My.Resources.Resources.playback_play
        Me.btnRunTask.Location = New System.Drawing.Point(350, 331)
        Me.btnRunTask.MaximumSize = New System.Drawing.Size(100, 28)
        Me.btnRunTask.Name = "btnRunTask"
        Me.btnRunTask.Size = New System.Drawing.Size(100, 28)
        Me.btnRunTask.TabIndex = 20
        Me.btnRunTask.Text = "Spustit"
        Me.btnRunTask.Visible = False
        '
        'UltraControlContainerEditor1
        '
        Me.UltraControlContainerEditor1.ApplyOwnerAppearanceToEditingControl = False
        Me.UltraControlContainerEditor1.ApplyOwnerAppearanceToRenderingControl = False
        Me.UltraControlContainerEditor1.ContainingControl = Me
        Me.UltraControlContainerEditor1.EditingControlPropertyName = "Tag"
        Me.UltraControlContainerEditor1.Name = "UltraControlContainerEditor1"
        Me.UltraControlContainerEditor1.RenderingControl = Me.btnRunTask
        Me.UltraControlContainerEditor1.RenderingControlPropertyName = "Text"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.IFormButton1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(513, 51)
        Me.Panel1.TabIndex = 18
        '
        'IFormButton1
        '
        Me.IFormButton1.AutoTranslate = True
        Me.IFormButton1.BackColor = System.Drawing.Color.Transparent
        Me.IFormButton1.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office2007Black
        Me.IFormButton1.Image = Nothing
        Me.IFormButton1.Location = New System.Drawing.Point(62, 12)
        Me.IFormButton1.Name = "IFormButton1"
        Me.IFormButton1.Size = New System.Drawing.Size(112, 28)
        Me.IFormButton1.TabIndex = 12
        Me.IFormButton1.Text = "Aktualizovat"
        '
        'DockingPanesGrid1
        '
        Me.DockingPanesGrid1.AddButtonText = "Nová položka"
        Me.DockingPanesGrid1.ApprovingAutoCheck = False
        Me.DockingPanesGrid1.ApprovingFieldDocument = ""
        Me.DockingPanesGrid1.ApprovingFieldIndicator = ""
        Me.DockingPanesGrid1.ApprovingVisibleFields = CType(resources.GetObject("DockingPanesGrid1.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.DockingPanesGrid1.AutoClipboard = True
        Me.DockingPanesGrid1.AutoTranslate = True
        Me.DockingPanesGrid1.CommandTimeout = 600000
        Me.DockingPanesGrid1.Cursor = System.Windows.Forms.Cursors.Default
        Me.DockingPanesGrid1.DefaultClipboardColumn = ""
        Me.DockingPanesGrid1.DefaultPageSize = 10000
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(55, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.DockingPanesGrid1.DisplayLayout.Appearance = Appearance8
        Appearance1.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.DockingPanesGrid1.DisplayLayout.Appearances.Add(Appearance1)
        Me.DockingPanesGrid1.DisplayLayout.Appearances.Add(Appearance2)
        Me.DockingPanesGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.ColHeaderLines = 2
        UltraGridBand2.ColHeadersVisible = False
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn1.Header.Appearance = Appearance5
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.FontData.SizeInPoints = 10.0!
        UltraGridColumn4.CellAppearance = Appearance6
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn4.Header.Appearance = Appearance3
        UltraGridColumn4.Header.VisiblePosition = 1
        UltraGridColumn4.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn4.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn4.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn4.RowLayoutColumnInfo.SpanY = 2
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn2.Header.Appearance = Appearance7
        UltraGridColumn2.Header.VisiblePosition = 4
        UltraGridColumn2.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn2.RowLayoutColumnInfo.OriginY = 6
        UltraGridColumn2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(483, 32)
        UltraGridColumn2.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn2.RowLayoutColumnInfo.SpanY = 2
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn3.Header.Appearance = Appearance11
        UltraGridColumn3.Header.VisiblePosition = 5
        UltraGridColumn3.RowLayoutColumnInfo.OriginX = 1
        UltraGridColumn3.RowLayoutColumnInfo.OriginY = 6
        UltraGridColumn3.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(56, 32)
        UltraGridColumn3.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn3.RowLayoutColumnInfo.SpanY = 2
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn5.Header.Appearance = Appearance12
        UltraGridColumn5.Header.VisiblePosition = 2
        UltraGridColumn5.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn5.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn5.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn5.RowLayoutColumnInfo.SpanY = 2
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn6.Header.Appearance = Appearance10
        UltraGridColumn6.Header.VisiblePosition = 3
        UltraGridColumn6.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn6.RowLayoutColumnInfo.OriginY = 4
        UltraGridColumn6.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn6.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn4, UltraGridColumn2, UltraGridColumn3, UltraGridColumn5, UltraGridColumn6})
        UltraGridBand2.IndentationGroupByRow = 25
        UltraGridBand2.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.DockingPanesGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.DockingPanesGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.DockingPanesGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.DockingPanesGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.DockingPanesGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Me.DockingPanesGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.DockingPanesGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.DockingPanesGrid1.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.DockingPanesGrid1.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.DockingPanesGrid1.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Horizontal
        Me.DockingPanesGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.DockingPanesGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        Me.DockingPanesGrid1.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
        Me.DockingPanesGrid1.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
        Me.DockingPanesGrid1.DisplayLayout.Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.BackColor2 = System.Drawing.Color.Transparent
        Me.DockingPanesGrid1.DisplayLayout.Override.CellAppearance = Appearance22
        Me.DockingPanesGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.DockingPanesGrid1.DisplayLayout.Override.CellPadding = 0
        Me.DockingPanesGrid1.DisplayLayout.Override.CellSpacing = 2
        Me.DockingPanesGrid1.DisplayLayout.Override.FilterComparisonStyle = Infragistics.Win.UltraWinGrid.FilterComparisonStyle.MatchField
        Me.DockingPanesGrid1.DisplayLayout.Override.FilterComparisonType = Infragistics.Win.UltraWinGrid.FilterComparisonType.CaseInsensitive
        Me.DockingPanesGrid1.DisplayLayout.Override.FilterEvaluationTrigger = Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger.OnCellValueChange
        Me.DockingPanesGrid1.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.DockingPanesGrid1.DisplayLayout.Override.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button
        Me.DockingPanesGrid1.DisplayLayout.Override.GroupBySummaryDisplayStyle = Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle.SummaryCells
        Appearance17.ForeColor = System.Drawing.Color.White
        Appearance17.TextHAlignAsString = "Right"
        Me.DockingPanesGrid1.DisplayLayout.Override.GroupBySummaryValueAppearance = Appearance17
        Me.DockingPanesGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.DockingPanesGrid1.DisplayLayout.Override.NullText = ""
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(65, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.Silver
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.BorderColor = System.Drawing.Color.Gray
        Appearance18.ForeColor = System.Drawing.Color.Silver
        Me.DockingPanesGrid1.DisplayLayout.Override.RowAlternateAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(65, Byte), Integer))
        Appearance19.BackColor2 = System.Drawing.Color.Silver
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.BorderColor = System.Drawing.Color.Gray
        Appearance19.ForeColor = System.Drawing.Color.Silver
        Me.DockingPanesGrid1.DisplayLayout.Override.RowAppearance = Appearance19
        Me.DockingPanesGrid1.DisplayLayout.Override.RowFilterAction = Infragistics.Win.UltraWinGrid.RowFilterAction.AppearancesOnly
        Me.DockingPanesGrid1.DisplayLayout.Override.RowFilterMode = Infragistics.Win.UltraWinGrid.RowFilterMode.AllRowsInBand
        Me.DockingPanesGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.DockingPanesGrid1.DisplayLayout.Override.RowSpacingAfter = 0
        Me.DockingPanesGrid1.DisplayLayout.Override.RowSpacingBefore = 1
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.BackColor2 = System.Drawing.Color.Transparent
        Me.DockingPanesGrid1.DisplayLayout.Override.SelectedCellAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.Color.DarkGray
        Appearance21.BackColor2 = System.Drawing.Color.Gray
        Appearance21.ForeColor = System.Drawing.Color.White
        Me.DockingPanesGrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance21
        Me.DockingPanesGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.DockingPanesGrid1.DisplayLayout.Override.SummaryDisplayArea = CType(((Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.GroupByRowsFooter) _
            Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.HideDataRowFooters), Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.DockingPanesGrid1.DisplayLayout.Override.SummaryFooterAppearance = Appearance15
        Me.DockingPanesGrid1.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.DockingPanesGrid1.DisplayLayout.Override.SummaryFooterSpacingAfter = 0
        Me.DockingPanesGrid1.DisplayLayout.Override.SummaryFooterSpacingBefore = 0
        Appearance16.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance16.BorderColor = System.Drawing.Color.LightGray
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.DockingPanesGrid1.DisplayLayout.Override.SummaryValueAppearance = Appearance16
        ScrollBarLook1.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2010
        Me.DockingPanesGrid1.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.DockingPanesGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.DockingPanesGrid1.DisplayLayout.UseFixedHeaders = True
        Me.DockingPanesGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DockingPanesGrid1.HoldSelection = True
        Me.DockingPanesGrid1.iAdapter1 = Nothing
        Me.DockingPanesGrid1.iAdapter2 = Nothing
        Me.DockingPanesGrid1.iChildColumn = ""
        Me.DockingPanesGrid1.iDataSet = Nothing
        Me.DockingPanesGrid1.InfoPanelBackColor = System.Drawing.Color.Transparent
        Me.DockingPanesGrid1.InfoPanelForeColor = System.Drawing.Color.White
        Me.DockingPanesGrid1.iParentColumn = ""
        Me.DockingPanesGrid1.iQryFind = ""
        Me.DockingPanesGrid1.iQryLevel1 = ""
        Me.DockingPanesGrid1.iQryLevel2 = ""
        Me.DockingPanesGrid1.IsSuspended = False
        Me.DockingPanesGrid1.Location = New System.Drawing.Point(0, 51)
        Me.DockingPanesGrid1.Name = "DockingPanesGrid1"
        Me.DockingPanesGrid1.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.DockingPanesGrid1.Pager = PagingInfo1
        Me.DockingPanesGrid1.PagerEnabled = False
        Me.DockingPanesGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.ImageSpin
        Me.DockingPanesGrid1.RowIndicatorCondition_Black = -1
        Me.DockingPanesGrid1.RowIndicatorCondition_Blue = -1
        Me.DockingPanesGrid1.RowIndicatorCondition_BlueDark = -1
        Me.DockingPanesGrid1.RowIndicatorCondition_BlueLight = -1
        Me.DockingPanesGrid1.RowIndicatorCondition_Gray = -1
        Me.DockingPanesGrid1.RowIndicatorCondition_GrayDark = -1
        Me.DockingPanesGrid1.RowIndicatorCondition_GrayLight = -1
        Me.DockingPanesGrid1.RowIndicatorCondition_Green = -1
        Me.DockingPanesGrid1.RowIndicatorCondition_GreenLight = -1
        Me.DockingPanesGrid1.RowIndicatorCondition_Red = -1
        Me.DockingPanesGrid1.RowIndicatorCondition_RedCrimson = -1
        Me.DockingPanesGrid1.RowIndicatorCondition_RedDark = -1
        Me.DockingPanesGrid1.RowIndicatorCondition_RedLight = -1
        Me.DockingPanesGrid1.RowIndicatorCondition_White = -1
        Me.DockingPanesGrid1.RowIndicatorCondition_Yelow = -1
        Me.DockingPanesGrid1.RowIndicatorCondition_YelowDark = -1
        Me.DockingPanesGrid1.RowIndicatorCondition_YelowLight = -1
        Me.DockingPanesGrid1.RowIndicatorEnabled = False
        Me.DockingPanesGrid1.RowIndicatorFieldData = ""
        Me.DockingPanesGrid1.SetDataReadOnly = True
        Me.DockingPanesGrid1.Size = New System.Drawing.Size(513, 426)
        Me.DockingPanesGrid1.StyleSetName = "gridstyle1"
        Me.DockingPanesGrid1.TabIndex = 66
        Me.DockingPanesGrid1.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
        Me.DockingPanesGrid1.UseAppStyling = False
        Me.DockingPanesGrid1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.DockingPanesGrid1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DockingPanesGrid1.ViewAddButton = False
        '
        'dpTaskScheduller
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnRunTask)
        Me.Controls.Add(Me.DockingPanesGrid1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "dpTaskScheduller"
        Me.Size = New System.Drawing.Size(513, 477)
        Me.TextCaption = "Naplánované úlohy"
        CType(Me.UltraControlContainerEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.DockingPanesGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnRunTask As Ixleza.Controls.IFormButton
    Friend WithEvents UltraControlContainerEditor1 As Infragistics.Win.UltraWinEditors.UltraControlContainerEditor
    Friend WithEvents DockingPanesGrid1 As IxleZa._7.Client.DockingPanesGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents IFormButton1 As Ixleza.Controls.IFormButton

End Class
