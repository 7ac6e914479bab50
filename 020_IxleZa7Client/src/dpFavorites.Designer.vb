<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dpFavorites
    Inherits Ixleza.Controls.IMDIDockableControl

    'System.Windows.Forms.UserControl overrides dispose to clean up the component list.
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DIC", 590687147)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DR", 590687148)
        Dim UltraGridBand139 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn389 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Klic")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn393 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Img")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn396 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nazev")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim PagingInfo24 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dpFavorites))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.IFormButton1 = New Ixleza.Controls.IFormButton()
        Me.Grd = New DockingPanesGrid()
        Me.Panel1.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.IFormButton1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 223)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel1.Size = New System.Drawing.Size(107, 36)
        Me.Panel1.TabIndex = 5
        '
        'IFormButton1
        '
        Me.IFormButton1.AutoTranslate = True
        Me.IFormButton1.BackColor = System.Drawing.Color.Transparent
        Me.IFormButton1.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office2010Black
        Me.IFormButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IFormButton1.Image = My.Resources.config
        Me.IFormButton1.Location = New System.Drawing.Point(3, 3)
        Me.IFormButton1.Name = "IFormButton1"
        Me.IFormButton1.Size = New System.Drawing.Size(101, 30)
        Me.IFormButton1.TabIndex = 0
        Me.IFormButton1.Text = "Upravit"
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.ApprovingAutoCheck = False
        Me.Grd.ApprovingFieldDocument = ""
        Me.Grd.ApprovingFieldIndicator = ""
        Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd.AutoClipboard = True
        Me.Grd.AutoTranslate = True
        Me.Grd.CommandTimeout = 600000
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultClipboardColumn = ""
        Me.Grd.DefaultPageSize = 10000
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(55, Byte), Integer))
        Appearance11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Grd.DisplayLayout.Appearance = Appearance11
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.Grd.DisplayLayout.Appearances.Add(Appearance2)
        Me.Grd.DisplayLayout.Appearances.Add(Appearance3)
        Me.Grd.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand139.ColHeaderLines = 2
        UltraGridBand139.ColHeadersVisible = False
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn389.Header.Appearance = Appearance4
        UltraGridColumn389.Header.VisiblePosition = 0
        UltraGridColumn389.Hidden = True
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn393.Header.Appearance = Appearance5
        UltraGridColumn393.Header.VisiblePosition = 1
        UltraGridColumn393.RowLayoutColumnInfo.CellInsets.Top = 5
        UltraGridColumn393.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.None
        UltraGridColumn393.RowLayoutColumnInfo.MinimumCellSize = New System.Drawing.Size(40, 40)
        UltraGridColumn393.RowLayoutColumnInfo.MinimumLabelSize = New System.Drawing.Size(40, 40)
        UltraGridColumn393.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn393.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn393.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(45, 45)
        UltraGridColumn393.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(45, 45)
        UltraGridColumn393.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn393.RowLayoutColumnInfo.SpanY = 2
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn396.Header.Appearance = Appearance6
        UltraGridColumn396.Header.VisiblePosition = 2
        UltraGridColumn396.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.None
        UltraGridColumn396.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn396.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn396.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(0, 18)
        UltraGridColumn396.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(18, 0)
        UltraGridColumn396.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn396.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand139.Columns.AddRange(New Object() {UltraGridColumn389, UltraGridColumn393, UltraGridColumn396})
        UltraGridBand139.IndentationGroupByRow = 25
        UltraGridBand139.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand139)
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.MaxColScrollRegions = 1
        Me.Grd.DisplayLayout.MaxRowScrollRegions = 1
        Me.Grd.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Horizontal
        Me.Grd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.BackColor2 = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.CellAppearance = Appearance7
        Me.Grd.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.Grd.DisplayLayout.Override.CellPadding = 0
        Me.Grd.DisplayLayout.Override.CellSpacing = 2
        Me.Grd.DisplayLayout.Override.FilterComparisonStyle = Infragistics.Win.UltraWinGrid.FilterComparisonStyle.CaseSensitiveStringMatch
        Me.Grd.DisplayLayout.Override.FilterComparisonType = Infragistics.Win.UltraWinGrid.FilterComparisonType.CaseSensitive
        Me.Grd.DisplayLayout.Override.FilterEvaluationTrigger = Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger.OnCellValueChange
        Me.Grd.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.Grd.DisplayLayout.Override.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None
        Me.Grd.DisplayLayout.Override.GroupBySummaryDisplayStyle = Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle.SummaryCells
        Appearance10.ForeColor = System.Drawing.Color.White
        Appearance10.TextHAlignAsString = "Right"
        Me.Grd.DisplayLayout.Override.GroupBySummaryValueAppearance = Appearance10
        Me.Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Grd.DisplayLayout.Override.NullText = ""
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(65, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.Silver
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance12.BorderColor = System.Drawing.Color.Gray
        Appearance12.ForeColor = System.Drawing.Color.Silver
        Me.Grd.DisplayLayout.Override.RowAlternateAppearance = Appearance12
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(65, Byte), Integer))
        Appearance14.BackColor2 = System.Drawing.Color.Silver
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance14.BorderColor = System.Drawing.Color.Gray
        Appearance14.ForeColor = System.Drawing.Color.Silver
        Me.Grd.DisplayLayout.Override.RowAppearance = Appearance14
        Me.Grd.DisplayLayout.Override.RowFilterAction = Infragistics.Win.UltraWinGrid.RowFilterAction.HideFilteredOutRows
        Me.Grd.DisplayLayout.Override.RowFilterMode = Infragistics.Win.UltraWinGrid.RowFilterMode.AllRowsInBand
        Me.Grd.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 1
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Appearance23.BackColor2 = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.SelectedCellAppearance = Appearance23
        Appearance1.BackColor = System.Drawing.Color.DarkGray
        Appearance1.BackColor2 = System.Drawing.Color.Gray
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.Override.SelectedRowAppearance = Appearance1
        Me.Grd.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.Grd.DisplayLayout.Override.SummaryDisplayArea = CType(((Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.GroupByRowsFooter) Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows), Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Grd.DisplayLayout.Override.SummaryFooterAppearance = Appearance8
        Me.Grd.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.Override.SummaryFooterSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.SummaryFooterSpacingBefore = 0
        Appearance9.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance9.BorderColor = System.Drawing.Color.LightGray
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.Grd.DisplayLayout.Override.SummaryValueAppearance = Appearance9
        ScrollBarLook1.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2010
        Me.Grd.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.Grd.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Grd.DisplayLayout.UseFixedHeaders = True
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.InfoPanelBackColor = System.Drawing.Color.Transparent
        Me.Grd.InfoPanelForeColor = System.Drawing.Color.White
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryFind = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo24.ColumnForCount = "ID"
        PagingInfo24.ColumnSortOver = "Kod_Zbozi"
        PagingInfo24.CurrentPageIndex = 1
        PagingInfo24.PageSize = 10000
        PagingInfo24.Rows = 0
        Me.Grd.Pager = PagingInfo24
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Row
        Me.Grd.RowIndicatorCondition_Black = -1
        Me.Grd.RowIndicatorCondition_Blue = -1
        Me.Grd.RowIndicatorCondition_BlueDark = -1
        Me.Grd.RowIndicatorCondition_BlueLight = -1
        Me.Grd.RowIndicatorCondition_Gray = -1
        Me.Grd.RowIndicatorCondition_GrayDark = -1
        Me.Grd.RowIndicatorCondition_GrayLight = -1
        Me.Grd.RowIndicatorCondition_Green = -1
        Me.Grd.RowIndicatorCondition_GreenLight = -1
        Me.Grd.RowIndicatorCondition_Red = -1
        Me.Grd.RowIndicatorCondition_RedCrimson = -1
        Me.Grd.RowIndicatorCondition_RedDark = -1
        Me.Grd.RowIndicatorCondition_RedLight = -1
        Me.Grd.RowIndicatorCondition_White = -1
        Me.Grd.RowIndicatorCondition_Yelow = -1
        Me.Grd.RowIndicatorCondition_YelowDark = -1
        Me.Grd.RowIndicatorCondition_YelowLight = -1
        Me.Grd.RowIndicatorEnabled = False
        Me.Grd.RowIndicatorFieldData = ""
        Me.Grd.SetDataReadOnly = True
        Me.Grd.Size = New System.Drawing.Size(107, 223)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 6
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        Me.Grd.UseAppStyling = False
        Me.Grd.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.ViewAddButton = False
        '
        'dpFavorites
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(65, Byte), Integer))
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.Panel1)
        Me.GroupName = "Uživatelské rozhraní"
        Me.Name = "dpFavorites"
        Me.Size = New System.Drawing.Size(107, 259)
        Me.TextCaption = "Oblíbené položky"
        Me.Panel1.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents IFormButton1 As Ixleza.Controls.IFormButton
    Friend WithEvents Grd As DockingPanesGrid

End Class
