<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DB_CRM_PARTNERS_Events
    Inherits IDashboardPane

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DB_CRM_PARTNERS_Events))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("White", -673462608)
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Black", -673462607)
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Gray", -673462606)
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("GrayLight", -673462605)
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("BlueDark", -673462604)
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Blue", -673462603)
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("BlueLight", -673462602)
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedDark", -673462601)
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Red", -673462600)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedCrimson", -673462599)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("RedLight", -673462598)
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Green", -673462597)
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("GreenLight", -673462596)
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("YelowDark", -673462595)
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("Yelow", -673462594)
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("YelowLight", -673462593)
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DIC", -673462592)
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DR", -673462591)
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Udalost")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DatumNarozeni")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JmenoOsoby")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Firma")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Funkce")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Me.IxleZaGrid1 = New Core.IxleZaGrid
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IxleZaGrid1
        '
        Me.IxleZaGrid1.AddButtonText = "Nová položka"
        Me.IxleZaGrid1.ApprovingAutoCheck = False
        Me.IxleZaGrid1.ApprovingFieldDocument = ""
        Me.IxleZaGrid1.ApprovingFieldIndicator = ""
        Me.IxleZaGrid1.ApprovingVisibleFields = CType(resources.GetObject("IxleZaGrid1.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.IxleZaGrid1.CommandTimeout = 600000
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BorderColor = System.Drawing.Color.White
        Appearance9.BackColor = System.Drawing.Color.Black
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance9.BorderColor = System.Drawing.Color.Black
        Appearance10.BackColor = System.Drawing.Color.DarkGray
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance10.BorderColor = System.Drawing.Color.DarkGray
        Appearance11.BackColor = System.Drawing.Color.Silver
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance12.BackColor = System.Drawing.Color.DarkBlue
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance12.BorderColor = System.Drawing.Color.DarkBlue
        Appearance13.BackColor = System.Drawing.Color.RoyalBlue
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance13.BorderColor = System.Drawing.Color.RoyalBlue
        Appearance14.BackColor = System.Drawing.Color.Cyan
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance14.BorderColor = System.Drawing.Color.Cyan
        Appearance15.BackColor = System.Drawing.Color.DarkRed
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance15.BorderColor = System.Drawing.Color.DarkRed
        Appearance16.BackColor = System.Drawing.Color.Red
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance16.BorderColor = System.Drawing.Color.Red
        Appearance2.BackColor = System.Drawing.Color.Crimson
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance2.BorderColor = System.Drawing.Color.Crimson
        Appearance3.BackColor = System.Drawing.Color.IndianRed
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance3.BorderColor = System.Drawing.Color.IndianRed
        Appearance4.BackColor = System.Drawing.Color.LimeGreen
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance4.BorderColor = System.Drawing.Color.LimeGreen
        Appearance5.BackColor = System.Drawing.Color.SpringGreen
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance5.BorderColor = System.Drawing.Color.SpringGreen
        Appearance6.BackColor = System.Drawing.Color.Goldenrod
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance6.BorderColor = System.Drawing.Color.Goldenrod
        Appearance7.BackColor = System.Drawing.Color.Gold
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance7.BorderColor = System.Drawing.Color.Gold
        Appearance8.BackColor = System.Drawing.Color.Khaki
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance8.BorderColor = System.Drawing.Color.Khaki
        Appearance17.Image = resources.GetObject("Appearance17.Image")
        Appearance18.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance1)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance9)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance10)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance11)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance12)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance13)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance14)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance15)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance16)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance2)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance3)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance4)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance5)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance6)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance7)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance8)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance17)
        Me.IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance18)
        UltraGridBand1.ColHeaderLines = 2
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        Appearance19.TextHAlignAsString = "Right"
        UltraGridColumn2.CellAppearance = Appearance19
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.RowLayoutColumnInfo.OriginX = 1
        UltraGridColumn2.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(162, 0)
        UltraGridColumn2.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 20)
        UltraGridColumn2.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn2.RowLayoutColumnInfo.SpanY = 2
        Appearance20.FontData.BoldAsString = "True"
        UltraGridColumn3.CellAppearance = Appearance20
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn3.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn3.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(256, 0)
        UltraGridColumn3.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn3.RowLayoutColumnInfo.SpanY = 2
        Appearance21.ForeColor = System.Drawing.Color.Gray
        UltraGridColumn4.CellAppearance = Appearance21
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn4.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn4.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(386, 0)
        UltraGridColumn4.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn4.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Hidden = True
        UltraGridColumn5.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn5.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn5.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(205, 0)
        UltraGridColumn5.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn5.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5})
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
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.IxleZaGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.IxleZaGrid1.DisplayLayout.Override.CellPadding = 1
        Me.IxleZaGrid1.DisplayLayout.Override.CellSpacing = 0
        Me.IxleZaGrid1.DisplayLayout.Override.FilterComparisonStyle = CType(1, Infragistics.Win.UltraWinGrid.FilterComparisonStyle)
        Me.IxleZaGrid1.DisplayLayout.Override.FilterComparisonType = CType(1, Infragistics.Win.UltraWinGrid.FilterComparisonType)
        Me.IxleZaGrid1.DisplayLayout.Override.FilterEvaluationTrigger = Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger.OnCellValueChange
        Me.IxleZaGrid1.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.IxleZaGrid1.DisplayLayout.Override.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button
        Me.IxleZaGrid1.DisplayLayout.Override.GroupBySummaryDisplayStyle = Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle.SummaryCells
        Appearance22.ForeColor = System.Drawing.Color.White
        Appearance22.TextHAlignAsString = "Right"
        Me.IxleZaGrid1.DisplayLayout.Override.GroupBySummaryValueAppearance = Appearance22
        Me.IxleZaGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.IxleZaGrid1.DisplayLayout.Override.NullText = ""
        Me.IxleZaGrid1.DisplayLayout.Override.RowFilterAction = Infragistics.Win.UltraWinGrid.RowFilterAction.HideFilteredOutRows
        Me.IxleZaGrid1.DisplayLayout.Override.RowFilterMode = Infragistics.Win.UltraWinGrid.RowFilterMode.AllRowsInBand
        Me.IxleZaGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.IxleZaGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.IxleZaGrid1.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.IxleZaGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.IxleZaGrid1.DisplayLayout.UseFixedHeaders = True
        Me.IxleZaGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IxleZaGrid1.HoldSelection = True
        Me.IxleZaGrid1.iAdapter1 = Nothing
        Me.IxleZaGrid1.iAdapter2 = Nothing
        Me.IxleZaGrid1.iChildColumn = ""
        Me.IxleZaGrid1.iDataSet = Nothing
        Me.IxleZaGrid1.iParentColumn = ""
        Me.IxleZaGrid1.iQryLevel1 = ""
        Me.IxleZaGrid1.iQryLevel2 = ""
        Me.IxleZaGrid1.IsSuspended = False
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 0)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.IxleZaGrid1.Pager = PagingInfo1
        Me.IxleZaGrid1.PagerEnabled = False
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.MarqueeProgressBar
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
        Me.IxleZaGrid1.Size = New System.Drawing.Size(455, 255)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 0
        Me.IxleZaGrid1.Text = "IxleZaGrid1"
        Me.IxleZaGrid1.ViewAddButton = False
        '
        'DB_CRM_PARTNERS_Events
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.IxleZaGrid1)
        Me.Name = "DB_CRM_PARTNERS_Events"
        Me.Size = New System.Drawing.Size(455, 255)
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid

End Class
