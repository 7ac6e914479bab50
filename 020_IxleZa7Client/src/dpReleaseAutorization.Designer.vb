<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dpReleaseAutorization
    Inherits Ixleza.Controls.IMDIDockableControl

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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DIC", 1837504405)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DR", 1837504406)
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDCustomer")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IDRecipient")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CustomerName")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ItemsCount")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ItemsValue")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Authorize")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AuthorizeItems")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Indicator")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dpReleaseAutorization))
        Me.IChartProgress1 = New Ixleza.Controls.IChartProgress()
        Me.IFormButton1 = New Ixleza.Controls.IFormButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.IPaneLabel1 = New Ixleza.Controls.IPaneLabel()
        Me.IFormButton2 = New Ixleza.Controls.IFormButton()
        Me.UltraControlContainerEditor1 = New Infragistics.Win.UltraWinEditors.UltraControlContainerEditor(Me.components)
        Me.IFormButton3 = New Ixleza.Controls.IFormButton()
        Me.UltraControlContainerEditor2 = New Infragistics.Win.UltraWinEditors.UltraControlContainerEditor(Me.components)
        Me.IxleZaGrid1 = New DockingPanesGrid()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraControlContainerEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraControlContainerEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IChartProgress1
        '
        Me.IChartProgress1.BackColor = System.Drawing.Color.Transparent
        Me.IChartProgress1.Location = New System.Drawing.Point(74, 247)
        Me.IChartProgress1.Name = "IChartProgress1"
        Me.IChartProgress1.Padding = New System.Windows.Forms.Padding(10)
        Me.IChartProgress1.Size = New System.Drawing.Size(140, 103)
        Me.IChartProgress1.TabIndex = 11
        '
        'IFormButton1
        '
        Me.IFormButton1.AutoTranslate = True
        Me.IFormButton1.BackColor = System.Drawing.Color.Transparent
        Me.IFormButton1.ColorModel = Ixleza.Controls.IFormButton.ColorModels.QatarRed
        Me.IFormButton1.Image = Nothing
        Me.IFormButton1.Location = New System.Drawing.Point(62, 0)
        Me.IFormButton1.Name = "IFormButton1"
        Me.IFormButton1.Size = New System.Drawing.Size(112, 28)
        Me.IFormButton1.TabIndex = 12
        Me.IFormButton1.Text = "Aktualizovat"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.IFormButton1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 63)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(294, 40)
        Me.Panel1.TabIndex = 13
        '
        'IPaneLabel1
        '
        Me.IPaneLabel1.AutoTranslate = True
        Me.IPaneLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(65, Byte), Integer))
        Me.IPaneLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IPaneLabel1.HeaderDescription = "Před 5:02 min"
        Me.IPaneLabel1.HeaderText = "Zákazníci k autorizaci"
        Me.IPaneLabel1.HeaderValue = "557"
        Me.IPaneLabel1.Location = New System.Drawing.Point(0, 0)
        Me.IPaneLabel1.Name = "IPaneLabel1"
        Me.IPaneLabel1.Size = New System.Drawing.Size(294, 63)
        Me.IPaneLabel1.TabIndex = 14
        Me.IPaneLabel1.Text = "IPaneLabel1"
        '
        'IFormButton2
        '
        Me.IFormButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IFormButton2.AutoTranslate = True
        Me.IFormButton2.BackColor = System.Drawing.Color.Transparent
        Me.IFormButton2.ColorModel = Ixleza.Controls.IFormButton.ColorModels.QatarWhite
        Me.IFormButton2.Image = Nothing
        Me.IFormButton2.Location = New System.Drawing.Point(174, 224)
        Me.IFormButton2.MaximumSize = New System.Drawing.Size(100, 28)
        Me.IFormButton2.Name = "IFormButton2"
        Me.IFormButton2.Size = New System.Drawing.Size(100, 28)
        Me.IFormButton2.TabIndex = 15
        Me.IFormButton2.Text = "Kompletní"
        Me.IFormButton2.Visible = False
        '
        'UltraControlContainerEditor1
        '
        Me.UltraControlContainerEditor1.ContainingControl = Me
        Me.UltraControlContainerEditor1.EditingControlPropertyName = "Tag"
        Me.UltraControlContainerEditor1.EnterEditModeMouseBehavior = Infragistics.Win.UltraWinEditors.EnterEditModeMouseBehavior.EnterEditModeAndClick
        Me.UltraControlContainerEditor1.Name = "UltraControlContainerEditor1"
        Me.UltraControlContainerEditor1.RenderingControl = Me.IFormButton2
        Me.UltraControlContainerEditor1.RenderingControlPropertyName = "Text"
        '
        'IFormButton3
        '
        Me.IFormButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IFormButton3.AutoTranslate = True
        Me.IFormButton3.BackColor = System.Drawing.Color.Transparent
        Me.IFormButton3.ColorModel = Ixleza.Controls.IFormButton.ColorModels.QatarGreen
        Me.IFormButton3.Image = Nothing
        Me.IFormButton3.Location = New System.Drawing.Point(174, 258)
        Me.IFormButton3.MaximumSize = New System.Drawing.Size(100, 28)
        Me.IFormButton3.Name = "IFormButton3"
        Me.IFormButton3.Size = New System.Drawing.Size(100, 28)
        Me.IFormButton3.TabIndex = 16
        Me.IFormButton3.Text = "Částečně"
        Me.IFormButton3.Visible = False
        '
        'UltraControlContainerEditor2
        '
        Me.UltraControlContainerEditor2.ContainingControl = Me
        Me.UltraControlContainerEditor2.EditingControlPropertyName = "Tag"
        Me.UltraControlContainerEditor2.EnterEditModeMouseBehavior = Infragistics.Win.UltraWinEditors.EnterEditModeMouseBehavior.EnterEditModeAndClick
        Me.UltraControlContainerEditor2.Name = "UltraControlContainerEditor1"
        Me.UltraControlContainerEditor2.RenderingControl = Me.IFormButton3
        Me.UltraControlContainerEditor2.RenderingControlPropertyName = "Text"
        '
        'IxleZaGrid1
        '
        Me.IxleZaGrid1.AddButtonText = "Nová položka"
        Me.IxleZaGrid1.ApprovingAutoCheck = False
        Me.IxleZaGrid1.ApprovingFieldDocument = ""
        Me.IxleZaGrid1.ApprovingFieldIndicator = ""
        Me.IxleZaGrid1.ApprovingVisibleFields = CType(resources.GetObject("IxleZaGrid1.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.IxleZaGrid1.AutoClipboard = True
        Me.IxleZaGrid1.AutoTranslate = True
        Me.IxleZaGrid1.CommandTimeout = 600000
        Me.IxleZaGrid1.DefaultClipboardColumn = ""
        Me.IxleZaGrid1.DefaultPageSize = 10000
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.IxleZaGrid1.DisplayLayout.Appearance = Appearance1
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance2)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance3)
        UltraGridBand1.ColHeaderLines = 2
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn1.Header.Appearance = Appearance4
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn2.Header.Appearance = Appearance5
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn3.Header.Appearance = Appearance6
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn3.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn3.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn3.RowLayoutColumnInfo.SpanY = 2
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn4.Header.Appearance = Appearance7
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn4.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn4.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn4.RowLayoutColumnInfo.SpanY = 2
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn5.Header.Appearance = Appearance8
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.RowLayoutColumnInfo.OriginX = 1
        UltraGridColumn5.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn5.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn5.RowLayoutColumnInfo.SpanY = 2
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn6.Header.Appearance = Appearance9
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.RowLayoutColumnInfo.OriginX = 1
        UltraGridColumn6.RowLayoutColumnInfo.OriginY = 4
        UltraGridColumn6.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn6.RowLayoutColumnInfo.SpanY = 2
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn7.Header.Appearance = Appearance10
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn7.RowLayoutColumnInfo.OriginY = 4
        UltraGridColumn7.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn7.RowLayoutColumnInfo.SpanY = 2
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn8.Header.Appearance = Appearance11
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn8.RowLayoutColumnInfo.OriginY = 4
        UltraGridColumn8.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn8.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8})
        UltraGridBand1.IndentationGroupByRow = 25
        UltraGridBand1.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.GroupLayout
        Me.IxleZaGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.IxleZaGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.IxleZaGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Me.IxleZaGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.IxleZaGrid1.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Horizontal
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Solid
        Me.IxleZaGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.IxleZaGrid1.DisplayLayout.Override.CellPadding = 1
        Me.IxleZaGrid1.DisplayLayout.Override.CellSpacing = 0
        Me.IxleZaGrid1.DisplayLayout.Override.FilterComparisonStyle = Infragistics.Win.UltraWinGrid.FilterComparisonStyle.Smart
        Me.IxleZaGrid1.DisplayLayout.Override.FilterComparisonType = Infragistics.Win.UltraWinGrid.FilterComparisonType.CaseInsensitive
        Me.IxleZaGrid1.DisplayLayout.Override.FilterEvaluationTrigger = Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger.OnCellValueChange
        Me.IxleZaGrid1.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.IxleZaGrid1.DisplayLayout.Override.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button
        Me.IxleZaGrid1.DisplayLayout.Override.GroupBySummaryDisplayStyle = Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle.SummaryCells
        Appearance12.ForeColor = System.Drawing.Color.White
        Appearance12.TextHAlignAsString = "Right"
        Me.IxleZaGrid1.DisplayLayout.Override.GroupBySummaryValueAppearance = Appearance12
        Me.IxleZaGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.IxleZaGrid1.DisplayLayout.Override.NullText = ""
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(65, Byte), Integer))
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance13.ForeColor = System.Drawing.Color.Silver
        Me.IxleZaGrid1.DisplayLayout.Override.RowAlternateAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(65, Byte), Integer))
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance14.ForeColor = System.Drawing.Color.Silver
        Me.IxleZaGrid1.DisplayLayout.Override.RowAppearance = Appearance14
        Me.IxleZaGrid1.DisplayLayout.Override.RowFilterAction = Infragistics.Win.UltraWinGrid.RowFilterAction.HideFilteredOutRows
        Me.IxleZaGrid1.DisplayLayout.Override.RowFilterMode = Infragistics.Win.UltraWinGrid.RowFilterMode.AllRowsInBand
        Me.IxleZaGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.IxleZaGrid1.DisplayLayout.Override.RowSpacingAfter = 0
        Me.IxleZaGrid1.DisplayLayout.Override.RowSpacingBefore = 1
        Me.IxleZaGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.IxleZaGrid1.DisplayLayout.Override.SummaryDisplayArea = CType(((Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.GroupByRowsFooter) _
            Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.HideDataRowFooters), Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.IxleZaGrid1.DisplayLayout.Override.SummaryFooterAppearance = Appearance15
        Me.IxleZaGrid1.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.Override.SummaryFooterSpacingAfter = 0
        Me.IxleZaGrid1.DisplayLayout.Override.SummaryFooterSpacingBefore = 0
        Appearance16.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance16.BorderColor = System.Drawing.Color.LightGray
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.IxleZaGrid1.DisplayLayout.Override.SummaryValueAppearance = Appearance16
        Me.IxleZaGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.IxleZaGrid1.DisplayLayout.UseFixedHeaders = True
        Me.IxleZaGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IxleZaGrid1.HoldSelection = True
        Me.IxleZaGrid1.iAdapter1 = Nothing
        Me.IxleZaGrid1.iAdapter2 = Nothing
        Me.IxleZaGrid1.iChildColumn = ""
        Me.IxleZaGrid1.iDataSet = Nothing
        Me.IxleZaGrid1.InfoPanelBackColor = System.Drawing.Color.Transparent
        Me.IxleZaGrid1.InfoPanelForeColor = System.Drawing.Color.White
        Me.IxleZaGrid1.iParentColumn = ""
        Me.IxleZaGrid1.iQryFind = ""
        Me.IxleZaGrid1.iQryLevel1 = ""
        Me.IxleZaGrid1.iQryLevel2 = ""
        Me.IxleZaGrid1.IsSuspended = False
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 103)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.IxleZaGrid1.Pager = PagingInfo1
        Me.IxleZaGrid1.PagerEnabled = False
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Spining
        Me.IxleZaGrid1.RowIndicatorCondition_Black = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Blue = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Gray = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Green = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GreenLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Red = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedCrimson = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_White = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Yelow = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowLight = -1
        Me.IxleZaGrid1.RowIndicatorEnabled = False
        Me.IxleZaGrid1.RowIndicatorFieldData = ""
        Me.IxleZaGrid1.SetDataReadOnly = True
        Me.IxleZaGrid1.Size = New System.Drawing.Size(294, 341)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 0
        Me.IxleZaGrid1.Text = "IxleZaGrid1"
        Me.IxleZaGrid1.ViewAddButton = False
        '
        'dpReleaseAutorization
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.IFormButton3)
        Me.Controls.Add(Me.IFormButton2)
        Me.Controls.Add(Me.IChartProgress1)
        Me.Controls.Add(Me.IxleZaGrid1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IPaneLabel1)
        Me.GroupName = "Sklad & logistika"
        Me.Name = "dpReleaseAutorization"
        Me.Size = New System.Drawing.Size(294, 444)
        Me.TextCaption = "Uvolnění přípravy"
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraControlContainerEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraControlContainerEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IxleZaGrid1 As DockingPanesGrid
    Friend WithEvents IChartProgress1 As Ixleza.Controls.IChartProgress
    Friend WithEvents IFormButton1 As Ixleza.Controls.IFormButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents IPaneLabel1 As Ixleza.Controls.IPaneLabel
    Friend WithEvents IFormButton2 As Ixleza.Controls.IFormButton
    Friend WithEvents UltraControlContainerEditor1 As Infragistics.Win.UltraWinEditors.UltraControlContainerEditor
    Friend WithEvents IFormButton3 As Ixleza.Controls.IFormButton
    Friend WithEvents UltraControlContainerEditor2 As Infragistics.Win.UltraWinEditors.UltraControlContainerEditor

End Class
