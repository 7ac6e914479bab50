' Stand-in for Infragistics.Win.UltraWinGrid (UltraGrid with its layout, bands, columns, rows,
' cells and events), written from what the project's files call. UltraGrid is a DataGridView:
' it shows its DataSource (DataTable, DataSet, DataView, lists) and raises the grid events
' (InitializeLayout, InitializeRow, AfterRowActivate, CellChange ...) from the DataGridView's own.
Imports System.ComponentModel

Namespace Infragistics.Win.Layout
    Public Enum GridBagLayoutAllowSpanSizing
        [Default] = 0 : None : AllowAll
        Both
        Cell
        Free
        Horizontal
        WithEntireContainer
    End Enum
    Public Enum GridBagLayoutAllowMoving
        [Default] = 0 : None : AllowAll : AllowWithinGroup
        AllowMove
        AllowMoveCells
        AllowMoveWithinGroup
        AllowMoving
        AllowSpanChange
        BetweenGroups
        Both
        Free
        Horizontal
        WithinGroup
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinGrid

#Region "Enums"
    Public Enum AllowColSizing
        [Default] = 0 : None : Free : Synchronized
    End Enum
    <Flags> Public Enum AllowMultiCellOperation
        None = 0 : Copy = 1 : CopyWithHeaders = 2 : Cut = 4 : Delete = 8 : Paste = 16 : Undo = 32 : Redo = 64 : Reserved = 128 : All = 255
        [Default]
    End Enum
    Public Enum RowLayoutSizing
        [Default] = 0 : None : Horizontal : Vertical : Both
        Free
        RowLayoutContainer
        VerticallyAndHorizontally
    End Enum
    Public Enum CellClickAction
        [Default] = 0 : Edit : RowSelect : CellSelect : EditAndSelectText : ActivateOnly
    End Enum
    Public Enum ColumnAutoSizeMode
        [Default] = 0 : None : VisibleRows : SiblingRowsOnly : AllRowsInBand
        SmartAll
    End Enum
    Public Enum ShowExpansionIndicator
        [Default] = 0 : Always : Never : CheckOnExpand : CheckOnDisplay : CheckOnDisplayWhenExpanded
    End Enum
    Public Enum HeaderClickAction
        [Default] = 0 : [Select] : SortSingle : SortMulti : ExternalSortSingle : ExternalSortMulti
        SortMultiSelectExtended
        SelectExclusive
    End Enum
    Public Enum RowSizing
        [Default] = 0 : Fixed : Free : AutoFixed : AutoFree : Sychronized
        Synchronized
    End Enum
    Public Enum RowConnectorStyle
        [Default] = 0 : None : Dotted : Dashed : Solid : Inset : Raised
    End Enum
    Public Enum UpdateMode
        OnRowChangeOrLostFocus = 0 : OnRowChange : OnCellChange : OnCellChangeOrLostFocus : OnUpdate : OnRowChangeOrUpdate
        OnCallerRequest
    End Enum
    Public Enum AutoFitStyle
        None = 0 : ResizeAllColumns : ExtendLastColumn
    End Enum
    Public Enum PerformAutoSizeType
        None = 0 : VisibleRows : AllRowsInBand
    End Enum
    Public Enum Activation
        AllowEdit = 0 : ActivateOnly : NoEdit : Disabled
    End Enum
    Public Enum Nullable
        Automatic = 0 : Null : EmptyString : [Nothing] : Disallow
    End Enum
    Public Enum ButtonDisplayStyle
        OnMouseEnter = 0 : Always : OnCellActivate : OnRowActivate
        Never
    End Enum
    Public Enum RowLayoutLabelStyle
        Separate = 0 : WithCellData
    End Enum
    Public Enum ColumnStyle
        [Default] = 0 : Edit : EditButton : CheckBox : DropDown : DropDownList : DropDownValidate : Button : DropDownCalendar : [Date] : DateTime : Time : [Integer] : [Double] : Currency : URL : Image
        CurrencyNonNegative
        TextBox
        NoEdit
    End Enum
    Public Enum SortIndicator
        [Default] = 0 : None : Ascending : Descending : Disabled
    End Enum
    Public Enum UltraGridAction
        [Default] = 0 : FirstRowInBand : LastRowInBand : NextRow : PrevRow : AboveCell : BelowCell : NextCell : PrevCell : EnterEditMode : ExitEditMode : ActivateCell : ToggleCheckbox : CommitRow : UndoCell : UndoRow : DeleteRows : FirstRowInGrid : LastRowInGrid
        AboveRow
        AutoSizeColumns
        BelowRow
        ExpandAll
        ToggleCellSel
        ToggleEditMode
        NextRowByTabSequence
        PrevRowByTabSequence
        FirstColumn
    End Enum
    Public Enum SummaryType
        Average = 0 : Count : Formula : Maximum : Minimum : Sum : Custom
    End Enum
    ''' <summary>What Refresh on rows does: FireInitializeRow raises InitializeRow again.</summary>
    Public Enum RefreshRow
        RefreshDisplay = 0 : FireInitializeRow : ReloadData : Cells
    End Enum
#End Region

#Region "Layout"
    ''' <summary>Settings for all bands, kept and applied to the DataGridView where it has a like member.</summary>
    Public Class UltraGridOverride
        ''' <summary>
        ''' Of the settings kept here, only SelectTypeRow, HeaderClickAction, CellClickAction,
        ''' RowSelectors, AllowUpdate and AllowDelete change the DataGridView, and only on the
        ''' layout's override, whose Grid field is set. Every other property here is only stored and
        ''' changes nothing on screen, while in Infragistics each of them changes how the grid looks
        ''' or acts.
        ''' </summary>
        Public Property FixedRowStyle As FixedRowStyle
        Public Property FixedRowSortOrder As FixedRowSortOrder
        Public Property FixedRowIndicator As FixedRowIndicator
        Public Property FixedRowAppearance As New Appearance
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowColMoving As AllowColMoving
        Public Property AllowColSwapping As AllowColSwapping
        Public Property AllowGroupBy As DefaultableBoolean
        Public Property AllowGroupMoving As AllowGroupMoving
        Public Property AllowGroupSwapping As AllowGroupSwapping
        Public Property AllowRowSummaries As AllowRowSummaries
        Public Property BorderStyleFilterCell As UIElementBorderStyle
        Public Property BorderStyleSpecialRowSeparator As UIElementBorderStyle
        Public Property CardAreaAppearance As New Appearance
        Public Property CellDisplayStyle As CellDisplayStyle
        Public Property FilterClearButtonLocation As FilterClearButtonLocation
        Public Property FilterComparisonStyle As FilterComparisonStyle
        Public Property FilterComparisonType As FilterComparisonType
        Public Property FilterEvaluationTrigger As FilterEvaluationTrigger
        Public Property FilterOperatorDefaultValue As FilterOperatorDefaultValue
        Public Property FixedHeaderIndicator As FixedHeaderIndicator
        Public Property GroupByColumnsHidden As Object
        Public Property GroupByRowAppearance As New Appearance
        Public Property GroupByRowDescriptionMask As String
        Public Property SelectTypeGroupByRow As SelectType
        Public Property GroupByRowInitialExpansionState As GroupByRowInitialExpansionState
        Public Property GroupBySummaryDisplayStyle As GroupBySummaryDisplayStyle
        Public Property GroupBySummaryValueAppearance As New Appearance
        Public Property HeaderPlacement As HeaderPlacement
        Public Property HotTrackHeaderAppearance As New Appearance
        Public Property NullText As String
        Public Property RowFilterAction As RowFilterAction
        Public Property RowFilterMode As RowFilterMode
        Public Property RowPreviewAppearance As New Appearance
        Public Property RowSizingArea As RowSizingArea
        Public Property RowSizingAutoMaxLines As Integer
        Public Property SelectTypeCell As SelectType
        Public Property SelectTypeCol As SelectType
        Private _selectRow As SelectType
        ''' <summary>Single (or none) lets one row be selected at a time; the others several.</summary>
        Public Property SelectTypeRow As SelectType
            Get
                Return _selectRow
            End Get
            Set(value As SelectType)
                _selectRow = value
                ' None only turns off MultiSelect here, so the user can still select one row. In
                ' Infragistics, SelectTypeRow None allows no row selection at all.
                If Grid IsNot Nothing Then Grid.MultiSelect = Not (value = SelectType.Single OrElse value = SelectType.SingleAutoDrag OrElse value = SelectType.None)
            End Set
        End Property
        Public Property SelectedCellAppearance As New Appearance
        Public Property SpecialRowSeparator As SpecialRowSeparator
        Public Property SpecialRowSeparatorAppearance As New Appearance
        Public Property SpecialRowSeparatorHeight As Integer
        Public Property SummaryDisplayArea As Object
        Public Property SummaryFooterCaptionVisible As DefaultableBoolean
        Public Property SummaryFooterSpacingAfter As Integer
        Public Property SummaryFooterSpacingBefore As Integer
        Public Property TemplateAddRowAppearance As New Appearance
        Public Property WrapHeaderText As DefaultableBoolean
        Friend Grid As UltraGrid
        Public Property ActiveCellBorderThickness As Integer
        Public Property AllowColSizing As AllowColSizing
        Public Property AllowMultiCellOperations As AllowMultiCellOperation
        Public Property AllowRowFiltering As DefaultableBoolean
        Public Property AllowRowLayoutCellSizing As RowLayoutSizing
        Public Property AllowRowLayoutCellSpanSizing As Layout.GridBagLayoutAllowSpanSizing
        Public Property AllowRowLayoutColMoving As Layout.GridBagLayoutAllowMoving
        Public Property AllowRowLayoutLabelSizing As RowLayoutSizing
        Public Property AllowRowLayoutLabelSpanSizing As Layout.GridBagLayoutAllowSpanSizing
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleHeader As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property BorderStyleRowSelector As UIElementBorderStyle
        Public Property BorderStyleSummaryFooter As UIElementBorderStyle
        Public Property BorderStyleSummaryFooterCaption As UIElementBorderStyle
        Public Property BorderStyleSummaryValue As UIElementBorderStyle
        Public Property BorderStyleTemplateAddRow As UIElementBorderStyle
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property CellMultiLine As DefaultableBoolean
        Public Property CellPadding As Integer
        Public Property CellSpacing As Integer
        Public Property ColumnAutoSizeMode As ColumnAutoSizeMode
        Public Property DefaultRowHeight As Integer
        Public Property ExpansionIndicator As ShowExpansionIndicator
        Public Property HeaderAppearance As New Appearance
        Public Property HotTrackRowAppearance As New Appearance
        Public Property RowAppearance As New Appearance
        Public Property RowAlternateAppearance As New Appearance
        Public Property CellAppearance As New Appearance
        Public Property RowSelectorAppearance As New Appearance
        Public Property SelectedRowAppearance As New Appearance
        Public Property ActiveRowAppearance As New Appearance
        Public Property ActiveCellAppearance As New Appearance
        Public Property SummaryFooterAppearance As New Appearance
        Public Property SummaryFooterCaptionAppearance As New Appearance
        Public Property SummaryValueAppearance As New Appearance
        Public Property HeaderStyle As HeaderStyle
        Public Property RowSelectorStyle As HeaderStyle
        Public Property RowSelectorWidth As Integer
        Public Property RowSizing As RowSizing
        Public Property RowSpacingAfter As Integer
        Public Property RowSpacingBefore As Integer
        Private _headerClick As HeaderClickAction
        Public Property HeaderClickAction As HeaderClickAction
            Get
                Return _headerClick
            End Get
            Set(value As HeaderClickAction)
                _headerClick = value
                ' Only the Select value turns sorting off (see ApplySortMode). ExternalSortSingle
                ' and ExternalSortMulti still let the DataGridView sort the rows itself here,
                ' while Infragistics leaves the sorting of those to code and only shows the sort
                ' indicator.
                If Grid IsNot Nothing Then Grid.ApplySortMode()
            End Set
        End Property
        Private _cellClick As CellClickAction
        Public Property CellClickAction As CellClickAction
            Get
                Return _cellClick
            End Get
            Set(value As CellClickAction)
                _cellClick = value
                ' Only RowSelect has a mapping here. CellSelect, Edit and the other values all
                ' give RowHeaderSelect, so clicking a cell never selects cells alone, as
                ' CellSelect does in Infragistics.
                If Grid IsNot Nothing Then Grid.SelectionMode = If(value = CellClickAction.RowSelect, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.RowHeaderSelect)
            End Set
        End Property
        Private _rowSelectors As DefaultableBoolean
        Public Property RowSelectors As DefaultableBoolean
            Get
                Return _rowSelectors
            End Get
            Set(value As DefaultableBoolean)
                _rowSelectors = value
                If Grid IsNot Nothing Then Grid.RowHeadersVisible = (value <> DefaultableBoolean.False)
            End Set
        End Property
        Private _allowUpdate As DefaultableBoolean
        Public Property AllowUpdate As DefaultableBoolean
            Get
                Return _allowUpdate
            End Get
            Set(value As DefaultableBoolean)
                _allowUpdate = value
                If Grid IsNot Nothing Then Grid.ReadOnly = (value = DefaultableBoolean.False)
            End Set
        End Property
        Private _allowDelete As DefaultableBoolean
        Public Property AllowDelete As DefaultableBoolean
            Get
                Return _allowDelete
            End Get
            Set(value As DefaultableBoolean)
                _allowDelete = value
                If Grid IsNot Nothing Then Grid.AllowUserToDeleteRows = (value <> DefaultableBoolean.False)
            End Set
        End Property
        Public Property NodeStyle As Integer
        Public Property GroupByRowExpansionStyle As GroupByRowExpansionStyle
    End Class

    Public Class GroupByBox
        Public Property Prompt As String = ""
        Public Property ButtonConnectorColor As Color
        ''' <summary>
        ''' The group-by box starts out hidden here, while in Infragistics it is shown by default.
        ''' Setting Hidden to False here shows nothing, because this stub has no group-by box to
        ''' draw.
        ''' </summary>
        Public Property Hidden As Boolean = True
        Public Property Appearance As New Appearance
        Public Property BandLabelAppearance As New Appearance
        Public Property PromptAppearance As New Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property ButtonBorderStyle As UIElementBorderStyle
        Public Property Style As GroupByBoxStyle
    End Class

    ''' <summary>Layout of the grid: its bands and the settings for all of them.</summary>
    Public Class UltraGridLayout
        Public Property BorderStyleCaption As UIElementBorderStyle
        Public Property ColumnChooserEnabled As DefaultableBoolean
        Public Property PriorityScrolling As Boolean
        Public Property ScrollBarLook As Object
        Public Property Scrollbars As Scrollbars
        Public Property SplitterBarVerticalAppearance As New Appearance
        Public Property UseFixedHeaders As Boolean
        Public ReadOnly Grid As UltraGrid
        ''' <summary>Column scroll regions of the designer; the grid scrolls as one region.</summary>
        Public ReadOnly Property ColScrollRegions As New List(Of ColScrollRegion)
        Friend Sub New(grid As UltraGrid)
            Me.Grid = grid
            Bands = New BandsCollection(Me)
            Override = New UltraGridOverride With {.Grid = grid}
            UIElement = New UltraGridUIElement With {.Control = grid}
        End Sub
        Public ReadOnly Property Bands As BandsCollection
        Public ReadOnly Property BandsSerializer As BandsCollection
            Get
                Return Bands
            End Get
        End Property
        Public ReadOnly Property Override As UltraGridOverride
        Public ReadOnly Property GroupByBox As New GroupByBox
        Public ReadOnly Property Appearances As New AppearancesCollection
        Public ReadOnly Property UIElement As UltraGridUIElement
        Public ReadOnly Property ValueLists As New ValueListsCollection
        Public ReadOnly Property Grid2 As UltraGrid
            Get
                Return Grid
            End Get
        End Property
        Private _app As Appearance
        Public Property Appearance As Appearance
            Get
                If _app Is Nothing Then _app = New Appearance
                Return _app
            End Get
            Set(value As Appearance)
                _app = value
                If value IsNot Nothing AndAlso value.BackColor <> Color.Empty Then Grid.BackgroundColor = value.BackColor
            End Set
        End Property
        Private _fit As AutoFitStyle
        Public Property AutoFitStyle As AutoFitStyle
            Get
                Return _fit
            End Get
            Set(value As AutoFitStyle)
                _fit = value
                ' ExtendLastColumn is treated like None here, so no column widens to fill the
                ' grid. In Infragistics, ExtendLastColumn stretches the last column to the grid's
                ' width.
                Grid.AutoSizeColumnsMode = If(value = AutoFitStyle.ResizeAllColumns, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            End Set
        End Property
        Public Property BorderStyle As UIElementBorderStyle
        Public Property FilterDropDownButtonImageActive As Image
        Public Property InterBandSpacing As Integer
        Public Property RowConnectorColor As Color
        Public Property RowConnectorStyle As RowConnectorStyle
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property ScrollStyle As ScrollStyle
        Public Property ScrollBounds As ScrollBounds
        Public Property TabNavigation As Integer
        Public Property ViewStyle As Integer
        Public Property ViewStyleBand As ViewStyleBand
        Public Property CaptionVisible As DefaultableBoolean
        Public Property CaptionAppearance As New Appearance
        Public Property EmptyRowSettings As New EmptyRowSettings
        Public Property LoadStyle As Integer
        Public Sub PerformAutoResizeColumns(includeHeader As Boolean, type As PerformAutoSizeType)
            ' The type argument is ignored here. Without the header, only the displayed cells are
            ' measured, even for AllRowsInBand. In Infragistics, the type chooses which rows are
            ' measured.
            Grid.AutoResizeColumns(If(includeHeader, DataGridViewAutoSizeColumnsMode.AllCells, DataGridViewAutoSizeColumnsMode.DisplayedCellsExceptHeader))
        End Sub
        Public Sub PerformAutoResizeColumns(includeHeader As Boolean, type As PerformAutoSizeType, includeSummaries As Boolean)
            PerformAutoResizeColumns(includeHeader, type)
        End Sub
        ''' <summary>
        ''' Reset does nothing in this stub. In Infragistics it puts every layout setting back to
        ''' its default.
        ''' </summary>
        Public Sub Reset()
        End Sub
    End Class

    Public Class BandsCollection
        Inherits KeyedItems(Of UltraGridBand)
        Private ReadOnly _layout As UltraGridLayout
        Friend Sub New(layout As UltraGridLayout)
            _layout = layout
        End Sub
        Protected Overrides Sub OnAdded(item As UltraGridBand)
            item.Layout = _layout
            item.Index = List.Count - 1
        End Sub
        ''' <summary>Band 0 is there also before the grid is bound.</summary>
        Default Public Overrides ReadOnly Property Item(indexOrKey As Object) As UltraGridBand
            Get
                If List.Count = 0 AndAlso TypeOf indexOrKey Is Integer AndAlso CInt(indexOrKey) = 0 Then Return EnsureRoot("")
                Return MyBase.Item(indexOrKey)
            End Get
        End Property
        ''' <summary>The root band (the first one), made when there is none yet.</summary>
        Friend Function EnsureRoot(key As String) As UltraGridBand
            If List.Count > 0 Then Return List(0)
            Dim b As New UltraGridBand(key, -1)
            Add(b)
            Return b
        End Function
        ''' <summary>Makes a band of the parent grid this (child) grid's root band, keeping its index.</summary>
        Friend Sub UseBand(b As UltraGridBand)
            If List.Count > 0 AndAlso List(0) Is b Then Return
            List.Clear()
            List.Add(b)
        End Sub
        ''' <summary>The band of a child relation, with the child table's columns, made when missing.</summary>
        Friend Sub EnsureChild(rel As DataRelation, parentIndex As Integer)
            Dim b As UltraGridBand
            If Exists(rel.RelationName) Then
                b = Me(rel.RelationName)
            Else
                b = New UltraGridBand(rel.RelationName, parentIndex)
                Add(b)
            End If
            For Each dc As DataColumn In rel.ChildTable.Columns
                If Not b.Columns.Exists(dc.ColumnName) Then b.Columns.Add(New UltraGridColumn(dc.ColumnName) With {.DataType = dc.DataType})
            Next
            For Each r As DataRelation In rel.ChildTable.ChildRelations
                If r.ChildTable IsNot rel.ParentTable Then EnsureChild(r, b.Index)
            Next
        End Sub
    End Class
#End Region

#Region "Bands and columns"
    Public Class UltraGridBand
        Public Property CardSettings As New CardSettings
        Public Property AutoPreviewMaxLines As Integer
        Public Property AutoPreviewIndentation As Integer
        Public Property AutoPreviewEnabled As Boolean
        Public Property AutoPreviewField As String = ""
        Public Property Indentation As Integer
        Public Property IndentationGroupByRow As Integer
        Public Property IndentationGroupByRowExpansionIndicator As Integer
        Public Property RowLayoutStyle As RowLayoutStyle
        Public Property SummaryFooterCaption As String
        Public Sub New(key As String, parentIndex As Integer)
            Me.Key = key : ParentIndex = parentIndex
            Columns = New ColumnsCollection(Me)
            SortedColumns = New SortedColumnsCollection(Me)
            Groups = New UltraGridGroupsCollection(Me)
        End Sub
        Public Property Key As String
        Public Property Index As Integer
        Public ReadOnly Property ParentIndex As Integer
        Public Layout As UltraGridLayout
        Friend Bound As Boolean
        Public Property GroupHeaderLines As Integer = 1
        ''' <summary>Fits the shown columns to their content.</summary>
        Public Sub PerformAutoResizeColumns(sizeHiddenColumns As Boolean, type As PerformAutoSizeType)
            ' Only the root band resizes anything here, and it always measures the displayed
            ' cells. The sizeHiddenColumns and type arguments are ignored. In Infragistics, each
            ' band resizes its own columns by the given type.
            If Layout IsNot Nothing AndAlso Index = 0 Then Layout.Grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
        End Sub
        Public Sub PerformAutoResizeColumns(sizeHiddenColumns As Boolean, type As PerformAutoSizeType, includeHeader As Boolean)
            PerformAutoResizeColumns(sizeHiddenColumns, type)
        End Sub
        Public ReadOnly Property Columns As ColumnsCollection
        ''' <summary>
        ''' This band override is never given a Grid here, so its settings (AllowUpdate,
        ''' SelectTypeRow and the rest) reach no DataGridView. In Infragistics, a band's override
        ''' takes precedence over the layout's override for that band.
        ''' </summary>
        Public ReadOnly Property Override As New UltraGridOverride
        Public Property UseRowLayout As Boolean
        Public Property ColHeaderLines As Integer = 1
        Public Property Hidden As Boolean
        Public Property HeaderVisible As Boolean
        Public Property ColHeadersVisible As Boolean = True
        Public Property CardView As Boolean
        Public Property Header As New BandHeader
        Public ReadOnly Property SortedColumns As SortedColumnsCollection
        Public ReadOnly Property Groups As UltraGridGroupsCollection
        Public ReadOnly Property Summaries As New SummarySettingsCollection
        Public ReadOnly Property Layout2 As UltraGridLayout
            Get
                Return Layout
            End Get
        End Property
        Public Sub ResetSortedColumns()
            SortedColumns.Clear()
            If Layout IsNot Nothing Then
                Dim dv = Layout.Grid.BoundView
                If dv IsNot Nothing Then dv.Sort = ""
            End If
        End Sub
        ''' <summary>Popisky sloupcu v rozvrzeni radku (022); mrizka ukazuje hlavicky sloupcu.</summary>
        Public Property RowLayoutLabelStyle As RowLayoutLabelStyle
    End Class
    ''' <summary>The band's sort columns; adding by key sorts the bound rows (grouping shows as the sort).</summary>
    Public Class SortedColumnsCollection
        Inherits List(Of UltraGridColumn)
        Private ReadOnly _band As UltraGridBand
        Friend Sub New(band As UltraGridBand)
            _band = band
        End Sub
        ''' <summary>Sorts the bound rows again by the sort columns.</summary>
        Public Sub RefreshSort(ByVal RegroupRows As Boolean)
            ApplySort()
        End Sub
        Public Overloads Function Add(key As String, descending As Boolean) As UltraGridColumn
            Return Add(key, descending, False)
        End Function
        ''' <summary>
        ''' The groupBy argument is ignored here, and the column only joins the sort. In
        ''' Infragistics, groupBy True groups the rows under group-by rows for that column.
        ''' </summary>
        Public Overloads Function Add(key As String, descending As Boolean, groupBy As Boolean) As UltraGridColumn
            If Not _band.Columns.Exists(key) Then _band.Columns.Add(New UltraGridColumn(key))
            Dim col = _band.Columns(key)
            col.SortIndicator = If(descending, SortIndicator.Descending, SortIndicator.Ascending)
            If Not Contains(col) Then MyBase.Add(col)
            ApplySort()
            Return col
        End Function
        Public Overloads Function Add(column As UltraGridColumn, descending As Boolean, groupBy As Boolean) As UltraGridColumn
            Return Add(column.Key, descending, groupBy)
        End Function
        Public Shadows Sub Clear()
            MyBase.Clear()
            ApplySort()
        End Sub
        Private Sub ApplySort()
            If _band.Layout Is Nothing Then Return
            Dim dv = _band.Layout.Grid.BoundView
            If dv Is Nothing Then Return
            Dim keys = Me.Where(Function(c) dv.Table.Columns.Contains(c.Key)).Select(Function(c) "[" & c.Key & "]" & If(c.SortIndicator = SortIndicator.Descending, " DESC", ""))
            dv.Sort = String.Join(",", keys)
        End Sub
    End Class

    Public Class BandHeader
        Public Property Caption As String = ""
        Public Property Appearance As New Appearance
    End Class

    Public Class ColumnsCollection
        Inherits KeyedItems(Of UltraGridColumn)
        Private ReadOnly _band As UltraGridBand
        Friend Sub New(band As UltraGridBand)
            _band = band
        End Sub
        Protected Overrides Sub OnAdded(item As UltraGridColumn)
            item.Band = _band
            item.Index = List.Count - 1
            If _band.Layout IsNot Nothing AndAlso _band.Index = 0 Then _band.Layout.Grid.ShowColumn(item)
        End Sub
        Protected Overrides Sub OnRemoved(item As UltraGridColumn)
            If item.Shown IsNot Nothing AndAlso item.Shown.DataGridView IsNot Nothing AndAlso item.Shown.DataPropertyName = "" Then item.Shown.DataGridView.Columns.Remove(item.Shown)
        End Sub
        ''' <summary>Removes the unbound columns.</summary>
        Public Sub ClearUnbound()
            For Each c In List.Where(Function(x) x.Unbound).ToList()
                Remove(c)
            Next
        End Sub
        ''' <summary>Adds an unbound column.</summary>
        Public Overloads Function Add(key As String) As UltraGridColumn
            Return Add(key, key)
        End Function
        Public Overloads Function Add(key As String, caption As String) As UltraGridColumn
            Dim c As New UltraGridColumn(key) With {.Unbound = True}
            c.Header.Caption = caption
            MyBase.Add(c)
            Return c
        End Function
        Public Shadows Function GetEnumerator() As ColumnEnumerator
            Return New ColumnEnumerator(List)
        End Function
    End Class

    Public Class ColumnHeader
        Inherits HeaderBase
        Public Property Tag As Object
        Public Property Selected As Boolean
        Public Property CheckBoxVisibility As HeaderCheckBoxVisibility
        Public Property CheckBoxSynchronization As HeaderCheckBoxSynchronization
        Friend Column_ As UltraGridColumn
        Private _caption As String
        Public Overrides Property Caption As String
            Get
                Return If(_caption, If(Column_ Is Nothing, "", Column_.Key))
            End Get
            Set(value As String)
                If value = Caption AndAlso _caption IsNot Nothing Then Return
                _caption = value
                If Column_ IsNot Nothing AndAlso Column_.Shown IsNot Nothing Then Column_.Shown.HeaderText = value
                If Column_ IsNot Nothing AndAlso Column_.Band IsNot Nothing AndAlso Column_.Band.Layout IsNot Nothing Then Column_.Band.Layout.Grid.RaisePropertyChanged(Me, "Caption")
            End Set
        End Property
        Private _pos As Integer = -1
        Public Property VisiblePosition As Integer
            Get
                If Column_ IsNot Nothing AndAlso Column_.Shown IsNot Nothing AndAlso Column_.Shown.DataGridView IsNot Nothing Then Return Column_.Shown.DisplayIndex
                Return _pos
            End Get
            Set(value As Integer)
                _pos = value
                If Column_ IsNot Nothing Then Column_.ApplyPosition()
            End Set
        End Property
        Friend ReadOnly Property VisiblePositionSet As Integer
            Get
                Return _pos
            End Get
        End Property
        Public ReadOnly Property Column As UltraGridColumn
            Get
                Return Column_
            End Get
        End Property
        Public ReadOnly Property Band As UltraGridBand
            Get
                Return Column_.Band
            End Get
        End Property
        Public Property ToolTipText As String
        Public Property Fixed As Boolean
        Public Property Enabled As Boolean = True
        Public Property FixedHeaderIndicator As FixedHeaderIndicator
    End Class

    Public Class RowLayoutColumnInfo
        Public Property AllowCellSizing As RowLayoutSizing
        Public Property OriginX As Integer
        Public Property OriginY As Integer
        Public Property SpanX As Integer
        Public Property SpanY As Integer
        Public Property PreferredCellSize As Size
        Public Property PreferredLabelSize As Size
        Public Property LabelPosition As Integer
        Public Property MinimumCellSize As Size
        Public Property MinimumLabelSize As Size
        Public Property AllowLabelSizing As RowLayoutSizing
        Public ReadOnly Property CellInsets As New Margins
    End Class

    ''' <summary>A column of a band; its settings go onto the DataGridView column that shows it.</summary>
    ''' <summary>A band's summaries (footer totals), each over one column.</summary>
    Public Class SummarySettingsCollection
        Inherits List(Of SummarySettings)
        Public Overloads Function Add(ByVal Key As String, ByVal SummaryType As SummaryType, ByVal SourceColumn As UltraGridColumn, ByVal SummaryPosition As SummaryPosition) As SummarySettings
            Dim S As New SummarySettings With {.Key = Key, .SummaryType = SummaryType, .SourceColumn = SourceColumn, .SummaryPosition = SummaryPosition, .SummaryPositionColumn = SourceColumn}
            Add(S)
            Return S
        End Function
        Public Function Exists(ByVal Key As String) As Boolean
            Return Me.Any(Function(S) String.Equals(S.Key, Key, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class
    Public Class SummarySettings
        Public Property Key As String
        Public Property SummaryType As SummaryType
        Public Property SourceColumn As UltraGridColumn
        Public Property SummaryPosition As SummaryPosition
        Public Property SummaryPositionColumn As UltraGridColumn
        Public Property Appearance As New Appearance
        Public Property DisplayFormat As String = "{0}"
    End Class
    Public Class UltraGridColumn
        Public Property AllowRowSummaries As AllowRowSummaries
        Public Property AutoCompleteMode As AutoCompleteMode
        Public Property AutoSizeEdit As DefaultableBoolean
        Public Property CellDisplayStyle As CellDisplayStyle
        Public Property DefaultCellValue As String
        Public Property LockedWidth As Boolean
        Public Property ProportionalResize As Boolean
        ''' <summary>The control that edits the column's cells (kept; cells edit in the grid's own editor).</summary>
        Public Property EditorComponent As Object
        Public Sub New(key As String)
            Me.Key = key
            Header = New ColumnHeader With {.Column_ = Me}
        End Sub
        Public Sub New(key As String, index As Integer, ByVal b As Boolean)
            Me.New(key)
        End Sub
        ''' <summary>
        ''' The index, valueList, sortIndex and hidden arguments are ignored here, and only
        ''' sortIndicator is kept. A column made with hidden True is still shown.
        ''' </summary>
        Public Sub New(key As String, index As Integer, valueList As Object, sortIndex As Integer, sortIndicator As SortIndicator, hidden As Boolean)
            Me.New(key)
            Me.SortIndicator = sortIndicator
        End Sub
        Public Property Key As String
        Public Property Index As Integer
        Public Property Band As UltraGridBand
        Public ReadOnly Property Header As ColumnHeader
        ''' <summary>The column group (band Groups) whose header stands over the column.</summary>
        Public Property Group As UltraGridGroup
        Public ReadOnly Property Layout As UltraGridLayout
            Get
                Return If(Band Is Nothing, Nothing, Band.Layout)
            End Get
        End Property
        Public ReadOnly Property RowLayoutColumnInfo As New RowLayoutColumnInfo
        Friend Shown As DataGridViewColumn
        Friend Unbound As Boolean
        Public Property DataType As Type = GetType(String)
        Public Property Nullable As Nullable
        Public Property ButtonDisplayStyle As ButtonDisplayStyle
        Public Property Tag As Object
        Public Property MaxLength As Integer
        Public Property MinWidth As Integer
        Public Property MaxWidth As Integer
        Public Property MaskInput As String
        Public Property MaskDataMode As Global.Infragistics.Win.UltraWinMaskedEdit.MaskMode
        Public Property MaskDisplayMode As Global.Infragistics.Win.UltraWinMaskedEdit.MaskMode
        Public Property PromptChar As Char = "_"c
        ''' <summary>The control that edits the column's cells: kept, the cells edit as text.</summary>
        Public Property EditorControl As Control
        Public Property AutoSizeMode As ColumnAutoSizeMode
        Public Property SortIndicator As SortIndicator
        Public Property NullText As String = ""
        Public Property CellMultiLine As DefaultableBoolean
        Public Property CellButtonAppearance As New Appearance
        Public Property Style As ColumnStyle
        Public Property ValueList As Object
        Public Property AllowRowFiltering As DefaultableBoolean
        Public Property AllowGroupBy As DefaultableBoolean
        Public Property CellClickAction As CellClickAction
        Public Property TabStop As Boolean = True
        Public Property HiddenWhenGroupBy As DefaultableBoolean
        Private _formatInfo As IFormatProvider
        ''' <summary>Culture (or other format provider) the column's cells are formatted with.</summary>
        Public Property FormatInfo As IFormatProvider
            Get
                Return _formatInfo
            End Get
            Set(value As IFormatProvider)
                _formatInfo = value
                Apply()
            End Set
        End Property
        Private ReadOnly _cellApp As New Appearance
        Public Property CellAppearance As Appearance
            Get
                Return _cellApp
            End Get
            Set(value As Appearance)
                If value Is Nothing Then Return
                _cellApp.BackColor = value.BackColor : _cellApp.ForeColor = value.ForeColor
                _cellApp.TextHAlign = value.TextHAlign : _cellApp.Image = value.Image
                Apply()
            End Set
        End Property
        Private _hidden As Boolean
        Public Property Hidden As Boolean
            Get
                Return _hidden
            End Get
            Set(value As Boolean)
                _hidden = value : Apply()
            End Set
        End Property
        Private _width As Integer = -1
        Public Property Width As Integer
            Get
                If Shown IsNot Nothing Then Return Shown.Width
                Return If(_width < 0, 100, _width)
            End Get
            Set(value As Integer)
                _width = value : Apply()
            End Set
        End Property
        Private _format As String = ""
        Public Property Format As String
            Get
                Return _format
            End Get
            Set(value As String)
                _format = value : Apply()
            End Set
        End Property
        Private _activation As Activation
        Public Property CellActivation As Activation
            Get
                Return _activation
            End Get
            Set(value As Activation)
                _activation = value : Apply()
            End Set
        End Property
        Public ReadOnly Property IsBound As Boolean
            Get
                Return Not Unbound
            End Get
        End Property

        Friend Sub Apply()
            If Shown Is Nothing Then Return
            Shown.Visible = Not _hidden
            If _width >= 0 Then Shown.Width = Math.Max(Shown.MinimumWidth, _width)
            Shown.DefaultCellStyle.Format = _format
            If _formatInfo IsNot Nothing Then Shown.DefaultCellStyle.FormatProvider = _formatInfo
            Shown.ReadOnly = (_activation <> Activation.AllowEdit)
            Shown.HeaderText = Header.Caption
            _cellApp.ApplyTo(Shown.DefaultCellStyle)
        End Sub
        Friend Sub ApplyPosition()
            If Shown Is Nothing OrElse Shown.DataGridView Is Nothing Then Return
            Dim p = Header.VisiblePositionSet
            If p >= 0 AndAlso p < Shown.DataGridView.Columns.Count Then Shown.DisplayIndex = p
        End Sub
        Public Sub PerformAutoResize()
            If Shown IsNot Nothing Then Shown.DataGridView.AutoResizeColumn(Shown.Index)
        End Sub
        Public Sub PerformAutoResize(type As PerformAutoSizeType)
            PerformAutoResize()
        End Sub
        Public Overrides Function ToString() As String
            Return Key
        End Function
        ''' <summary>Whether the rows are grouped by this column; the stand-in does not group rows.</summary>
        Public ReadOnly Property IsGroupByColumn As Boolean
            Get
                Return False
            End Get
        End Property
    End Class
#End Region

#Region "Rows and cells"
    Public Class UltraGridCell
        Friend ReadOnly Row_ As UltraGridRow
        Friend ReadOnly Column_ As UltraGridColumn
        Friend Sub New(row As UltraGridRow, column As UltraGridColumn)
            Row_ = row : Column_ = column
        End Sub
        Public Property ButtonAppearance As New Appearance
        Public ReadOnly Property IsInEditMode As Boolean
            Get
                Dim c = Shown
                Return c IsNot Nothing AndAlso c.IsInEditMode
            End Get
        End Property
        Private ReadOnly Property Shown As DataGridViewCell
            Get
                If Column_.Shown Is Nothing OrElse Column_.Shown.DataGridView Is Nothing Then Return Nothing
                Return Row_.Shown.Cells(Column_.Shown.Index)
            End Get
        End Property
        Public Property Value As Object
            Get
                Dim drv = TryCast(Row_.ListObject, DataRowView)
                If drv IsNot Nothing AndAlso Not Column_.Unbound AndAlso drv.DataView.Table.Columns.Contains(Column_.Key) Then Return drv(Column_.Key)
                Dim c = Shown
                Return If(c Is Nothing, Nothing, c.Value)
            End Get
            Set(value As Object)
                Dim drv = TryCast(Row_.ListObject, DataRowView)
                If drv IsNot Nothing AndAlso Not Column_.Unbound AndAlso drv.DataView.Table.Columns.Contains(Column_.Key) Then
                    Dim Changed = Not Equals(drv(Column_.Key), If(value, DBNull.Value))
                    drv(Column_.Key) = If(value, DBNull.Value)
                    If Shown IsNot Nothing Then Shown.DataGridView.InvalidateCell(Shown)
                    ' A value set by code is an update of the cell, as one typed in.
                    Dim g = If(Shown Is Nothing, Nothing, TryCast(Shown.DataGridView, UltraGrid))
                    If Changed AndAlso g IsNot Nothing Then g.RaiseAfterCellUpdate(Me)
                Else
                    Dim c = Shown
                    If c IsNot Nothing Then c.Value = value
                End If
            End Set
        End Property
        Public ReadOnly Property Text As String
            Get
                Dim c = Shown
                If c IsNot Nothing AndAlso c.FormattedValue IsNot Nothing Then Return c.FormattedValue.ToString
                Dim v = Value
                Return If(v Is Nothing OrElse IsDBNull(v), "", v.ToString)
            End Get
        End Property
        Public ReadOnly Property OriginalValue As Object
            Get
                Dim drv = TryCast(Row_.ListObject, DataRowView)
                If drv IsNot Nothing AndAlso drv.Row.HasVersion(DataRowVersion.Original) Then Return drv.Row(Column_.Key, DataRowVersion.Original)
                Return Value
            End Get
        End Property
        Public ReadOnly Property Row As UltraGridRow
            Get
                Return Row_
            End Get
        End Property
        Public ReadOnly Property Column As UltraGridColumn
            Get
                Return Column_
            End Get
        End Property
        Public ReadOnly Property Band As UltraGridBand
            Get
                Return Column_.Band
            End Get
        End Property
        Private _app As Appearance
        Public Property Appearance As Appearance
            Get
                If _app Is Nothing Then
                    _app = New Appearance
                    AddHandler _app.PropertyChanged, Sub() ApplyAppearance()
                End If
                Return _app
            End Get
            Set(value As Appearance)
                _app = value : ApplyAppearance()
            End Set
        End Property
        Private Sub ApplyAppearance()
            Dim c = Shown
            If c IsNot Nothing AndAlso _app IsNot Nothing Then _app.ApplyTo(c.Style)
        End Sub
        Public Property Activation As Activation
            Get
                Dim c = Shown
                ' Only AllowEdit and NoEdit come back here, because the setter keeps a single
                ' read-only flag. Setting ActivateOnly or Disabled reads back as NoEdit, while
                ' Infragistics returns the value that was set.
                Return If(c IsNot Nothing AndAlso c.ReadOnly, Activation.NoEdit, Activation.AllowEdit)
            End Get
            Set(value As Activation)
                Dim c = Shown
                If c IsNot Nothing Then c.ReadOnly = (value <> Activation.AllowEdit)
            End Set
        End Property
        Public Property Tag As Object
        Public Property ToolTipText As String
            Get
                Dim c = Shown
                Return If(c Is Nothing, "", c.ToolTipText)
            End Get
            Set(value As String)
                Dim c = Shown
                If c IsNot Nothing Then c.ToolTipText = value
            End Set
        End Property
        Public Property Selected As Boolean
            Get
                Dim c = Shown
                Return c IsNot Nothing AndAlso c.Selected
            End Get
            Set(value As Boolean)
                Dim c = Shown
                If c IsNot Nothing Then c.Selected = value
            End Set
        End Property
        Public Property ValueList As Object
        ''' <summary>
        ''' Hidden is only stored here, and the cell is still drawn. In Infragistics, a hidden cell
        ''' does not show its content.
        ''' </summary>
        Public Property Hidden As Boolean
        Public Function Activate() As Boolean
            Dim c = Shown
            If c Is Nothing OrElse Not c.Visible Then Return False
            c.DataGridView.CurrentCell = c
            Return True
        End Function
        Public Sub Refresh()
            Dim c = Shown
            If c IsNot Nothing Then c.DataGridView.InvalidateCell(c)
        End Sub
        ''' <summary>True while this cell is the grid's current cell.</summary>
        Public ReadOnly Property Activated As Boolean
            Get
                Dim c = Shown
                Return c IsNot Nothing AndAlso c.DataGridView.CurrentCell Is c
            End Get
        End Property
        ''' <summary>Styl bunky: styl jejiho sloupce.</summary>
        Public ReadOnly Property StyleResolved As ColumnStyle
            Get
                Return Column_.Style
            End Get
        End Property
        ''' <summary>Styl teto bunky (karta skupiny 022 meni styl bunky cisla dodavatele).</summary>
        Public Property Style As ColumnStyle
        ''' <summary>Sirka bunky: sirka jejiho sloupce (seznam produktu 016 umisti popisek za bunku).</summary>
        Public ReadOnly Property Width As Integer
            Get
                Return Column_.Width
            End Get
        End Property
        ''' <summary>Vzhled vybrane bunky; prijima se, mrizka vybranou bunku kresli svym vyberem.</summary>
        Public Property SelectedAppearance As Appearance
    End Class

    Public Class CellsCollection
        Implements IEnumerable(Of UltraGridCell)
        Private ReadOnly _row As UltraGridRow
        Private ReadOnly _cells As New Dictionary(Of UltraGridColumn, UltraGridCell)
        Friend Sub New(row As UltraGridRow)
            _row = row
        End Sub
        Default Public ReadOnly Property Item(keyOrIndexOrColumn As Object) As UltraGridCell
            Get
                Dim col As UltraGridColumn = TryCast(keyOrIndexOrColumn, UltraGridColumn)
                If col Is Nothing Then col = _row.Band.Columns(keyOrIndexOrColumn)
                Dim c As UltraGridCell = Nothing
                If Not _cells.TryGetValue(col, c) Then
                    c = New UltraGridCell(_row, col)
                    _cells(col) = c
                End If
                Return c
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _row.Band.Columns.Count
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return _row.Band.Columns.Exists(key)
        End Function
        Public Function GetEnumerator() As IEnumerator(Of UltraGridCell) Implements IEnumerable(Of UltraGridCell).GetEnumerator
            Return _row.Band.Columns.Select(Function(c) Me(c)).ToList.GetEnumerator
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>A row of the grid, kept for one DataGridView row.</summary>
    Public Class UltraGridRow
        Public Property AllowFixing As DefaultableBoolean
        ''' <summary>
        ''' Fixed is only stored here, and the row stays where it is. In Infragistics, a fixed row
        ''' is pinned at the top of the rows.
        ''' </summary>
        Public Property Fixed As Boolean
        ''' <summary>Whether the row hides its preview (description) area.</summary>
        Public Property AutoPreviewHidden As Boolean = True
        Friend ReadOnly Grid As UltraGrid
        Friend ReadOnly Shown As DataGridViewRow
        Friend Sub New(grid As UltraGrid, shown As DataGridViewRow)
            Me.Grid = grid : Me.Shown = shown
            Cells = New CellsCollection(Me)
        End Sub
        Public ReadOnly Property Cells As CellsCollection
        Public ReadOnly Property Band As UltraGridBand
            Get
                Return Grid.DisplayLayout.Bands(0)
            End Get
        End Property
        ''' <summary>The bands below this row: asking for their rows shows this row's children in the
        ''' child grid.</summary>
        Public ReadOnly Property ChildBands As ChildBandsCollection
            Get
                Return New ChildBandsCollection(Me)
            End Get
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return Shown.Index
            End Get
        End Property
        Public ReadOnly Property VisibleIndex As Integer
            Get
                Return Grid.Rows.VisibleRows.IndexOf(Me)
            End Get
        End Property
        Public ReadOnly Property ListIndex As Integer
            Get
                Return Shown.Index
            End Get
        End Property
        Public ReadOnly Property ListObject As Object
            Get
                Return Shown.DataBoundItem
            End Get
        End Property
        Public ReadOnly Property IsDataRow As Boolean
            Get
                Return Not Shown.IsNewRow
            End Get
        End Property
        ''' <summary>Rows here belong to one band with no parent rows.</summary>
        Public ReadOnly Property HasParent As Boolean
            Get
                ' False even for the rows of the child grid, although their ParentRow gives the
                ' row they belong to. In Infragistics, HasParent is True for every row of a child
                ' band.
                Return False
            End Get
        End Property
        ''' <summary>
        ''' ExpandAncestors does nothing here. In Infragistics it expands every parent row above the
        ''' row.
        ''' </summary>
        Public Sub ExpandAncestors()
        End Sub
        ''' <summary>The bound view keeps its sort, so the row already stands at its sorted place.</summary>
        Public Sub RefreshSortPosition()
        End Sub
        Public ReadOnly Property IsGroupByRow As Boolean
            Get
                Return False
            End Get
        End Property
        ''' <summary>The text of a group-by row; a data row has none.</summary>
        Public ReadOnly Property Description As String
            Get
                Return ""
            End Get
        End Property
        Public ReadOnly Property IsAddRow As Boolean
            Get
                Return Shown.IsNewRow
            End Get
        End Property
        Public ReadOnly Property IsFilteredOut As Boolean
            Get
                Return Not Shown.Visible
            End Get
        End Property
        Public ReadOnly Property IsActiveRow As Boolean
            Get
                Return Grid.ActiveRow Is Me
            End Get
        End Property
        Public Property Activated As Boolean
            Get
                Return IsActiveRow
            End Get
            Set(value As Boolean)
                If value Then Grid.ActiveRow = Me
            End Set
        End Property
        Public ReadOnly Property ParentRow As UltraGridRow
            Get
                If Grid.ParentGrid Is Nothing Then Return Nothing
                Return Grid.ParentGrid.ChildOf
            End Get
        End Property
        ''' <summary>Whether the row has child rows (hidden ones count only without excludeHidden).</summary>
        Public ReadOnly Property HasChild(Optional excludeHidden As Boolean = False) As Boolean
            Get
                Dim drv = TryCast(ListObject, DataRowView)
                If drv Is Nothing OrElse Grid.ChildGrid Is Nothing Then Return False
                ' The excludeHidden argument is ignored here: every child row of any relation
                ' counts, hidden or not. The result is also False whenever the grid has no child
                ' grid.
                Return drv.Row.Table.ChildRelations.Cast(Of DataRelation).Any(Function(r) drv.Row.GetChildRows(r).Length > 0)
            End Get
        End Property
        Public Property Hidden As Boolean
            Get
                Return Not Shown.Visible
            End Get
            Set(value As Boolean)
                If value AndAlso Grid.CurrentCell IsNot Nothing AndAlso Grid.CurrentCell.OwningRow Is Shown Then Grid.CurrentCell = Nothing
                Dim cm = TryCast(Grid.BindingContext?(Grid.DataSource, Grid.DataMember), CurrencyManager)
                If cm IsNot Nothing Then cm.SuspendBinding()
                Try
                    Shown.Visible = Not value
                Finally
                    If cm IsNot Nothing Then cm.ResumeBinding()
                End Try
            End Set
        End Property
        Public Property Selected As Boolean
            Get
                Return Shown.Selected
            End Get
            Set(value As Boolean)
                Shown.Selected = value
            End Set
        End Property
        Private _expanded As Boolean
        ''' <summary>
        ''' Setting Expanded here only changes the flag and raises AfterRowExpanded or
        ''' AfterRowCollapsed. The child rows show in the child grid when the row becomes active,
        ''' not when it expands, unlike Infragistics, which opens the child rows under the row.
        ''' </summary>
        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                If value = _expanded Then Return
                _expanded = value
                Grid.RaiseRowExpansion(Me)
            End Set
        End Property
        Public Sub ExpandAll()
            Expanded = True
        End Sub
        Public Property Tag As Object
            Get
                Return Shown.Tag
            End Get
            Set(value As Object)
                Shown.Tag = value
            End Set
        End Property
        Public Property Height As Integer
            Get
                Return Shown.Height
            End Get
            Set(value As Integer)
                Shown.Height = value
            End Set
        End Property
        Private _app As Appearance
        Public Property Appearance As Appearance
            Get
                If _app Is Nothing Then
                    _app = New Appearance
                    AddHandler _app.PropertyChanged, Sub() _app.ApplyTo(Shown.DefaultCellStyle)
                End If
                Return _app
            End Get
            Set(value As Appearance)
                _app = value
                If value IsNot Nothing Then value.ApplyTo(Shown.DefaultCellStyle)
            End Set
        End Property
        Public Property Activation As Activation
            Get
                ' As with cells, only AllowEdit and NoEdit come back here. Setting ActivateOnly or
                ' Disabled reads back as NoEdit.
                Return If(Shown.ReadOnly, Activation.NoEdit, Activation.AllowEdit)
            End Get
            Set(value As Activation)
                Shown.ReadOnly = (value <> Activation.AllowEdit)
            End Set
        End Property
        Public Function Activate() As Boolean
            If Not Shown.Visible Then Return False
            Dim col = Grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).FirstOrDefault
            If col Is Nothing Then Return False
            Grid.CurrentCell = Shown.Cells(col.Index)
            Return True
        End Function
        Public Function Update() As Boolean
            Dim drv = TryCast(ListObject, DataRowView)
            If drv IsNot Nothing Then drv.EndEdit()
            Return True
        End Function
        Public Function Delete() As Boolean
            Return Delete(True)
        End Function
        Public Function Delete(displayPrompt As Boolean) As Boolean
            Return Grid.DeleteRows({Me}, displayPrompt)
        End Function
        Public Sub Refresh()
            Grid.InvalidateRow(Shown.Index)
        End Sub
        ''' <summary>The appearance of all the row's cells (the row's own appearance).</summary>
        Public Property CellAppearance As Appearance
            Get
                Return Appearance
            End Get
            Set(value As Appearance)
                Appearance = value
            End Set
        End Property
        ''' <summary>True once the row is no longer shown by a grid.</summary>
        Public ReadOnly Property Disposed As Boolean
            Get
                If Shown.DataGridView Is Nothing OrElse Shown.Index < 0 OrElse Shown.Index >= Grid.BaseRows.Count Then Return True
                Return Grid.BaseRows(Shown.Index) IsNot Shown
            End Get
        End Property
        Public Sub PerformAutoSize()
            If Not Disposed Then Grid.AutoResizeRow(Shown.Index)
        End Sub
        Public Sub Refresh(action As Object)
            If TypeOf action Is RefreshRow AndAlso CType(action, RefreshRow) = RefreshRow.FireInitializeRow Then Grid.FireInitializeRow(Me)
            Refresh()
        End Sub
        Public Sub CancelUpdate()
            Dim drv = TryCast(ListObject, DataRowView)
            If drv IsNot Nothing Then drv.CancelEdit()
        End Sub
        Public Function GetCellValue(column As UltraGridColumn) As Object
            Return Cells(column).Value
        End Function
        Public Function GetCellText(column As UltraGridColumn) As String
            Return Cells(column).Text
        End Function
        Public Function GetCellValue(key As String) As Object
            Return Cells(key).Value
        End Function
        ''' <summary>The column a group-by row groups by; the stand-in shows no group-by rows, so a row has none.</summary>
        Public ReadOnly Property Column As UltraGridColumn
            Get
                Return Nothing
            End Get
        End Property
        ''' <summary>The rows under a group-by row: here the row's child rows.</summary>
        Public ReadOnly Property Rows As RowsCollection
            Get
                Return ChildBands(0).Rows
            End Get
        End Property
    End Class

    ''' <summary>The rows of the grid in list order.</summary>
    Public Class RowsCollection
        Implements IEnumerable(Of UltraGridRow)
        Private ReadOnly _grid As UltraGrid
        ''' <summary>The rows belong to the grid's data source; nothing is held here to release.</summary>
        Public Sub Dispose()
        End Sub
        Friend Sub New(grid As UltraGrid)
            _grid = grid
        End Sub
        ''' <summary>Moves the row to the index: its data row is put back into the bound table there.</summary>
        Public Sub Move(row As UltraGridRow, index As Integer)
            ' Unlike Infragistics, where Move only changes the order of the grid's rows, this
            ' moves the data itself. It puts a copy of the row into the bound DataTable at the
            ' index and accepts its changes, so the row loses any original values it had. A row
            ' that is not a DataRowView is not moved.
            Dim drv = TryCast(row.Shown.DataBoundItem, DataRowView)
            If drv Is Nothing Then Return
            Dim t = drv.Row.Table
            Dim copy = t.NewRow()
            copy.ItemArray = drv.Row.ItemArray
            t.Rows.Remove(drv.Row)
            t.Rows.InsertAt(copy, Math.Min(index, t.Rows.Count))
            copy.AcceptChanges()
        End Sub
        Private Function DataRows() As IEnumerable(Of UltraGridRow)
            Return _grid.BaseRows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) _grid.RowOf(r))
        End Function
        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                Dim r = _grid.BaseRows(index)
                If r.IsNewRow Then Throw New ArgumentOutOfRangeException("index")
                Return _grid.RowOf(r)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _grid.BaseRows.Count - If(_grid.AllowUserToAddRows AndAlso _grid.BaseRows.Count > 0, 1, 0)
            End Get
        End Property
        ''' <summary>The rows fixed at the top (pinned) of the rows.</summary>
        Public ReadOnly Property FixedRows As New FixedRowsCollection
        Public ReadOnly Property VisibleRowCount As Integer
            Get
                Return VisibleRows.Count
            End Get
        End Property
        Public ReadOnly Property VisibleRows As List(Of UltraGridRow)
            Get
                Return DataRows.Where(Function(r) Not r.Hidden).ToList
            End Get
        End Property
        Public ReadOnly Property FilteredInRowCount As Integer
            Get
                Return VisibleRowCount
            End Get
        End Property
        Public Function GetRowWithListIndex(index As Integer) As UltraGridRow
            Return DataRows.FirstOrDefault(Function(r) r.ListIndex = index)
        End Function
        Public Function GetFilteredInNonGroupByRows() As UltraGridRow()
            Return VisibleRows.ToArray
        End Function
        Public Function GetAllNonGroupByRows() As UltraGridRow()
            Return DataRows.ToArray
        End Function
        Public ReadOnly Property All As Object()
            Get
                Return DataRows.Cast(Of Object).ToArray
            End Get
        End Property
        Public Sub Refresh(action As Object, fireInitializeRow As Boolean)
            Refresh(If(fireInitializeRow, RefreshRow.FireInitializeRow, action))
        End Sub
        Public Sub Refresh(action As Object)
            If TypeOf action Is RefreshRow AndAlso CType(action, RefreshRow) = RefreshRow.FireInitializeRow Then
                For Each r In DataRows.ToList
                    _grid.FireInitializeRow(r)
                Next
            End If
            _grid.Invalidate()
        End Sub
        ''' <summary>
        ''' ExpandAll and CollapseAll do nothing here. In Infragistics they expand or collapse the
        ''' rows, and their descendants when recursive is True.
        ''' </summary>
        Public Sub ExpandAll(recursive As Boolean)
        End Sub
        Public Sub CollapseAll(recursive As Boolean)
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of UltraGridRow) Implements IEnumerable(Of UltraGridRow).GetEnumerator
            Return New RowEnumerator(DataRows.ToList)
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
        ''' <summary>The summary values shown for these rows; the stand-in shows band totals only in the footer, so none.</summary>
        Public ReadOnly Property SummaryValues As New List(Of SummaryValue)
    End Class

    Public Class SelectedRowsCollection
        Implements IEnumerable(Of UltraGridRow)
        Private ReadOnly _grid As UltraGrid
        Friend Sub New(grid As UltraGrid)
            _grid = grid
        End Sub
        Private Function Items() As List(Of UltraGridRow)
            Dim g = If(_grid.SelectionInChild, _grid.ChildGrid, _grid)
            Return g.SelectedRows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).OrderBy(Function(r) r.Index).Select(Function(r) g.RowOf(r)).ToList
        End Function
        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                Return Items()(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
        Public Sub Clear()
            _grid.ClearSelection()
            If _grid.ChildGrid IsNot Nothing Then _grid.ChildGrid.ClearSelection()
        End Sub
        Public Sub Add(row As UltraGridRow)
            row.Selected = True
        End Sub
        Public Sub AddRange(rows As UltraGridRow())
            For Each r In rows
                r.Selected = True
            Next
        End Sub
        Public ReadOnly Property All As Object()
            Get
                Return Items.Cast(Of Object).ToArray
            End Get
        End Property
        Public Function GetEnumerator() As RowEnumerator
            Return New RowEnumerator(Items)
        End Function
        Private Function GetEnumerator2() As IEnumerator(Of UltraGridRow) Implements IEnumerable(Of UltraGridRow).GetEnumerator
            Return GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class SelectedCellsCollection
        Implements IEnumerable(Of UltraGridCell)
        Private ReadOnly _grid As UltraGrid
        Friend Sub New(grid As UltraGrid)
            _grid = grid
        End Sub
        Private Function Items() As List(Of UltraGridCell)
            ' While the grid binds, a cell's column may not be in the band yet: such cells are left out.
            Return _grid.SelectedCells.Cast(Of DataGridViewCell).Where(Function(c) Not c.OwningRow.IsNewRow AndAlso _grid.ColumnOf(c.OwningColumn) IsNot Nothing).
                OrderBy(Function(c) c.RowIndex).ThenBy(Function(c) c.ColumnIndex).
                Select(Function(c) _grid.RowOf(c.OwningRow).Cells(_grid.ColumnOf(c.OwningColumn))).ToList
        End Function
        Default Public ReadOnly Property Item(index As Integer) As UltraGridCell
            Get
                Return Items()(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                If _grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then Return 0
                Return Items.Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of UltraGridCell) Implements IEnumerable(Of UltraGridCell).GetEnumerator
            Return Items.GetEnumerator
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class Selected
        Friend Sub New(grid As UltraGrid)
            Rows = New SelectedRowsCollection(grid)
            Cells = New SelectedCellsCollection(grid)
        End Sub
        Public ReadOnly Property Rows As SelectedRowsCollection
        Public ReadOnly Property Cells As SelectedCellsCollection
        ''' <summary>
        ''' This is always the same empty list, and nothing adds to it here. In Infragistics it
        ''' holds the column headers the user selected.
        ''' </summary>
        Public ReadOnly Property Columns As New List(Of ColumnHeader)
    End Class
#End Region

#Region "UI elements"
    Public Class UltraGridUIElement
        Inherits ControlUIElementBase
        ''' <summary>The header or row element under the point of the grid.</summary>
        Public Overrides Function ElementFromPoint(p As Point) As UIElement
            Dim g = TryCast(Control, UltraGrid)
            If g Is Nothing Then Return Nothing
            Dim hit = g.HitTest(p.X, p.Y)
            If hit.Type = DataGridViewHitTestType.ColumnHeader Then
                Dim h As New HeaderUIElement With {.Control = g, .Parent = Me, .Header = g.ColumnOf(g.Columns(hit.ColumnIndex)).Header}
                Return New TextUIElement With {.Control = g, .Parent = h}
            End If
            If hit.Type = DataGridViewHitTestType.Cell AndAlso hit.RowIndex >= 0 Then
                Dim r As New RowUIElement With {.Control = g, .Parent = Me, .Row = g.RowOf(g.BaseRows(hit.RowIndex))}
                Return New TextUIElement With {.Control = g, .Parent = r}
            End If
            Return Nothing
        End Function
    End Class
    Public Class HeaderUIElement
        Inherits UIElement
        Public Property Header As ColumnHeader
    End Class
    Public Class RowUIElement
        Inherits UIElement
        Public Property Row As UltraGridRow
    End Class
    Public Class CellUIElement
        Inherits UIElement
        Public Property Cell As UltraGridCell
    End Class
#End Region

#Region "Event args"
    Public Class InitializeLayoutEventArgs : Inherits EventArgs
        Public Sub New(layout As UltraGridLayout)
            Me.Layout = layout
        End Sub
        Public ReadOnly Property Layout As UltraGridLayout
    End Class
    Public Class InitializeRowEventArgs : Inherits EventArgs
        Public Sub New(row As UltraGridRow, reInitialize As Boolean)
            Me.Row = row : Me.ReInitialize = reInitialize
        End Sub
        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property ReInitialize As Boolean
    End Class
    Public Class InitializeGroupByRowEventArgs : Inherits EventArgs
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
    End Class
    Public Class RowEventArgs : Inherits EventArgs
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
    End Class
    Public Class CancelableLogicalPrintPageEventArgs : Inherits CancelEventArgs
    End Class
    Public Class CancelableRowEventArgs : Inherits CancelEventArgs
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
    End Class
    Public Class DoubleClickRowEventArgs : Inherits EventArgs
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
    End Class
    Public Class CellEventArgs : Inherits EventArgs
        Public Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
    End Class
    Public Class DoubleClickCellEventArgs : Inherits CellEventArgs
        Public Sub New(cell As UltraGridCell)
            MyBase.New(cell)
        End Sub
    End Class
    Public Class ClickCellEventArgs : Inherits CellEventArgs
        Public Sub New(cell As UltraGridCell)
            MyBase.New(cell)
        End Sub
    End Class
    Public Class CancelableCellEventArgs : Inherits CancelEventArgs
        Public Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
    End Class
    Public Class BeforeCellUpdateEventArgs : Inherits CancelableCellEventArgs
        Public Sub New(cell As UltraGridCell, newValue As Object)
            MyBase.New(cell)
            Me.NewValue = newValue
        End Sub
        Public ReadOnly Property NewValue As Object
    End Class
    Public Class BeforeRowsDeletedEventArgs : Inherits CancelEventArgs
        Public Sub New(rows As UltraGridRow(), displayPromptMsg As Boolean)
            Me.Rows = rows : Me.DisplayPromptMsg = displayPromptMsg
        End Sub
        Public ReadOnly Property Rows As UltraGridRow()
        Public Property DisplayPromptMsg As Boolean
    End Class
    Public Class AfterSelectChangeEventArgs : Inherits EventArgs
        Public Sub New(type As Type)
            Me.Type = type
        End Sub
        Public ReadOnly Property Type As Type
    End Class
    Public Class BeforeSelectChangeEventArgs : Inherits CancelEventArgs
        Public Sub New(type As Type)
            Me.Type = type
        End Sub
        Public ReadOnly Property Type As Type
    End Class
    Public Class RowScrollRegionEventArgs : Inherits EventArgs
        Public Sub New(region As RowScrollRegion)
            Me.RowScrollRegion = region
        End Sub
        Public ReadOnly Property RowScrollRegion As RowScrollRegion
    End Class
#End Region

    ''' <summary>
    ''' Grid on a DataGridView. Binding a DataSource (a DataSet gives its first table) builds the
    ''' band's columns, raises InitializeLayout and then InitializeRow for every row.
    ''' </summary>
    Partial Public Class UltraGrid
        Inherits DataGridView
        Implements ISupportInitialize

        ' While the designer initializes the grid, its data source's columns may not be there yet:
        ' the binding waits for EndInit.
        Private _initializing As Boolean
        Private Sub BeginInitGrid() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub
        Private Sub EndInitGrid() Implements ISupportInitialize.EndInit
            _initializing = False
            If MyBase.DataSource IsNot Nothing Then SetDataBinding(MyBase.DataSource, MyBase.DataMember)
        End Sub

        Public Event InitializeLayout As EventHandler(Of InitializeLayoutEventArgs)
        Public Event InitializeRow As EventHandler(Of InitializeRowEventArgs)
        ''' <summary>Raised for group rows; rows here are not grouped, so it is not raised.</summary>
        Public Event InitializeGroupByRow As EventHandler(Of InitializeGroupByRowEventArgs)
        Public Event AfterRowActivate As EventHandler
        Public Event BeforeRowActivate As EventHandler(Of RowEventArgs)
        Public Event AfterCellActivate As EventHandler
        Public Event DoubleClickRow As EventHandler(Of DoubleClickRowEventArgs)
        Public Event DoubleClickCell As EventHandler(Of DoubleClickCellEventArgs)
        Public Event ClickCell As EventHandler(Of ClickCellEventArgs)
        Public Event ClickCellButton As EventHandler(Of CellEventArgs)
        Public Event CellChange As EventHandler(Of CellEventArgs)
        Public Event BeforeCellUpdate As EventHandler(Of BeforeCellUpdateEventArgs)
        Public Event AfterCellUpdate As EventHandler(Of CellEventArgs)
        ''' <summary>Raised after a cell of a column with a value list took a new value (its list closed).</summary>
        Public Event AfterCellListCloseUp As EventHandler(Of CellEventArgs)
        Public Event BeforeExitEditMode As CancelEventHandler
        Public Event AfterExitEditMode As EventHandler
        Public Event BeforeEnterEditMode As CancelEventHandler
        Public Event AfterEnterEditMode As EventHandler
        Public Event BeforeRowsDeleted As EventHandler(Of BeforeRowsDeletedEventArgs)
        Public Event AfterRowsDeleted As EventHandler
        Public Event AfterRowUpdate As EventHandler(Of RowEventArgs)
        Public Event AfterSelectChange As EventHandler(Of AfterSelectChangeEventArgs)
        Public Event AfterSortChange As EventHandler
        Public Event AfterRowExpanded As EventHandler(Of RowEventArgs)
        Public Event AfterRowCollapsed As EventHandler(Of RowEventArgs)
        Public Event PropertyChanged As PropertyChangedEventHandler
        Public Event BeforeCellActivate As EventHandler(Of CancelableCellEventArgs)
        Public Event BeforeSelectChange As EventHandler(Of BeforeSelectChangeEventArgs)
        Public Event AfterRowRegionScroll As EventHandler(Of RowScrollRegionEventArgs)
        Public Event MouseEnterElement As EventHandler(Of UIElementEventArgs)
        ''' <summary>Raised when the user starts dragging selected rows; no drag starts here, so it is not raised.</summary>
        Public Event SelectionDrag As CancelEventHandler

        Private ReadOnly _rowMap As New Dictionary(Of DataGridViewRow, UltraGridRow)
        ''' <summary>
        ''' Band 1 (the first child relation of the bound table) is shown in a grid below this one:
        ''' it holds the child rows of one row (ChildOf, the current row), and its rows, events and
        ''' selection stand for this grid's band 1 (ParentGrid is this grid).
        ''' </summary>
        Friend ChildGrid As UltraGrid
        Friend ParentGrid As UltraGrid
        Friend ChildOf As UltraGridRow
        Private _childOfData As DataRow
        Private _childRelation As DataRelation
        ''' <summary>The selected rows are the child grid's (the last selection was made there).</summary>
        Friend SelectionInChild As Boolean
        Private _clearing As Boolean
        Private _binding As Boolean
        Private _lastActive As UltraGridRow

        Public Sub New()
            DisplayLayout = New UltraGridLayout(Me)
            Rows = New RowsCollection(Me)
            Selected = New Selected(Me)
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AutoGenerateColumns = True
            BackgroundColor = SystemColors.Window
            SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout
        Public Shadows ReadOnly Property Rows As RowsCollection
        Public ReadOnly Property Selected As Selected
        Friend ReadOnly Property BaseRows As DataGridViewRowCollection
            Get
                Return MyBase.Rows
            End Get
        End Property
        Public Property UpdateMode As UpdateMode
        Public Property UseAppStyling As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseFlatMode As DefaultableBoolean
        Public Property DrawFilter As IUIElementDrawFilter
        Public Property CreationFilter As IUIElementCreationFilter
        Public Property SyncWithCurrencyManager As Boolean = True
        Public Property ExitEditModeOnLeave As Boolean = True
        Public Property TextRenderingMode As TextRenderingMode
        Public Property StyleSetName As String = ""
        Public Property StyleLibraryName As String = ""
        Private _scrollRegion As RowScrollRegion
        Public ReadOnly Property ActiveRowScrollRegion As RowScrollRegion
            Get
                If _scrollRegion Is Nothing Then _scrollRegion = New RowScrollRegion(Me)
                Return _scrollRegion
            End Get
        End Property
        Protected Overrides Sub OnScroll(e As ScrollEventArgs)
            MyBase.OnScroll(e)
            If e.ScrollOrientation = ScrollOrientation.VerticalScroll Then RaiseEvent AfterRowRegionScroll(Me, New RowScrollRegionEventArgs(ActiveRowScrollRegion))
        End Sub

        Friend Sub RaiseAfterCellUpdate(cell As UltraGridCell)
            If Not _binding Then RaiseEvent AfterCellUpdate(Me, New CellEventArgs(cell))
        End Sub
        Friend Sub RaiseRowExpansion(row As UltraGridRow)
            If row.Expanded Then RaiseEvent AfterRowExpanded(Me, New RowEventArgs(row)) Else RaiseEvent AfterRowCollapsed(Me, New RowEventArgs(row))
        End Sub

        Friend Function RowOf(r As DataGridViewRow) As UltraGridRow
            Dim u As UltraGridRow = Nothing
            If Not _rowMap.TryGetValue(r, u) Then
                u = New UltraGridRow(Me, r)
                _rowMap(r) = u
            End If
            Return u
        End Function
        Friend Function ColumnOf(c As DataGridViewColumn) As UltraGridColumn
            Dim Cols = DisplayLayout.Bands(0).Columns
            Dim col = Cols.FirstOrDefault(Function(x) x.Shown Is c)
            If col Is Nothing AndAlso c IsNot Nothing AndAlso c.DataPropertyName <> "" AndAlso Cols.Exists(c.DataPropertyName) Then
                ' The grid made its columns anew (a child grid's list changed): the band's column takes the new one.
                col = Cols(c.DataPropertyName)
                col.Shown = c
                col.Apply()
            End If
            Return col
        End Function

        ''' <summary>The view the grid shows, for sorting and filtering.</summary>
        Friend ReadOnly Property BoundView As DataView
            Get
                Dim src = MyBase.DataSource
                If TypeOf src Is DataTable Then Return CType(src, DataTable).DefaultView
                If TypeOf src Is DataView Then Return CType(src, DataView)
                If TypeOf src Is DataSet AndAlso MyBase.DataMember <> "" AndAlso CType(src, DataSet).Tables.Contains(MyBase.DataMember) Then Return CType(src, DataSet).Tables(MyBase.DataMember).DefaultView
                Return Nothing
            End Get
        End Property

        Public Shadows Property DataSource As Object
            Get
                Return MyBase.DataSource
            End Get
            Set(value As Object)
                SetDataBinding(value, If(TypeOf value Is DataSet AndAlso CType(value, DataSet).Tables.Count > 0 AndAlso MyBase.DataMember = "", CType(value, DataSet).Tables(0).TableName, MyBase.DataMember))
            End Set
        End Property
        Public Sub SetDataBinding(dataSource As Object, dataMember As String)
            ' The grid shows its rows at once, also before it is placed on a form.
            If BindingContext Is Nothing Then BindingContext = New BindingContext
            _binding = True
            Try
                _rowMap.Clear()
                MyBase.DataSource = Nothing
                ' Under Mono a grid on a shown form drops a DataMember set before its DataSource.
                MyBase.DataSource = dataSource
                MyBase.DataMember = If(dataMember, "")
            Finally
                _binding = False
            End Try
            If Not _initializing Then Bind()
        End Sub
        Public Sub SetDataBinding(dataSource As Object, dataMember As String, hideNewColumns As Boolean)
            SetDataBinding(dataSource, dataMember)
        End Sub
        Public Sub DataBind()
            Bind()
        End Sub

        ''' <summary>Matches the band's columns with the shown columns and raises the layout and row events.</summary>
        Private Sub Bind()
            If MyBase.DataSource Is Nothing Then Return
            ' A source with no columns yet (an UltraDataSource whose designer adds them later) has
            ' nothing to lay out.
            If Columns.Count = 0 Then Return
            _rowMap.Clear()
            Dim band = DisplayLayout.Bands.EnsureRoot(If(MyBase.DataMember <> "", MyBase.DataMember, "Band 0"))
            band.Bound = True
            Dim view = BoundView
            If view IsNot Nothing Then
                For Each rel As DataRelation In view.Table.ChildRelations
                    DisplayLayout.Bands.EnsureChild(rel, 0)
                Next
            End If
            For Each dc As DataGridViewColumn In Columns
                Dim key = If(dc.DataPropertyName <> "", dc.DataPropertyName, dc.Name)
                Dim col As UltraGridColumn
                If band.Columns.Exists(key) Then
                    col = band.Columns(key)
                Else
                    col = New UltraGridColumn(key)
                    band.Columns.Add(col)
                End If
                col.Shown = dc
                If dc.ValueType IsNot Nothing Then col.DataType = dc.ValueType
                col.Apply()
            Next
            For Each col In band.Columns.ToList
                If col.Shown IsNot Nothing AndAlso col.Shown.DataGridView Is Nothing Then
                    If col.Unbound Then ShowColumn(col)
                ElseIf col.Shown Is Nothing AndAlso col.Unbound Then
                    ShowColumn(col)
                End If
            Next
            For Each col In band.Columns
                col.ApplyPosition()
            Next
            ApplySortMode()
            RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(DisplayLayout))
            For Each r In Rows
                RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(r, False))
            Next
            BindChild(view)
        End Sub

        ''' <summary>Shows the first child relation of the bound table in the child grid below.</summary>
        Private Sub BindChild(view As DataView)
            If ParentGrid IsNot Nothing OrElse view Is Nothing OrElse view.Table.ChildRelations.Count = 0 Then Return
            Dim rel = view.Table.ChildRelations(0)
            If ChildGrid Is Nothing Then
                ChildGrid = New UltraGrid With {.ParentGrid = Me, .Dock = DockStyle.Bottom, .Height = Math.Max(80, Height \ 2)}
                ChildGrid.SelectionMode = SelectionMode : ChildGrid.MultiSelect = MultiSelect
                Controls.Add(ChildGrid)
                AddHandler ChildGrid.InitializeRow, Sub(s, e) RaiseEvent InitializeRow(Me, e)
                AddHandler ChildGrid.CellChange, Sub(s, e) RaiseEvent CellChange(Me, e)
                AddHandler ChildGrid.AfterCellUpdate, Sub(s, e) RaiseEvent AfterCellUpdate(Me, e)
                AddHandler ChildGrid.AfterRowUpdate, Sub(s, e) RaiseEvent AfterRowUpdate(Me, e)
                AddHandler ChildGrid.DoubleClickRow, Sub(s, e) RaiseEvent DoubleClickRow(Me, e)
            End If
            SelectionInChild = False
            _childRelation = rel
            ChildGrid.DisplayLayout.Bands.UseBand(DisplayLayout.Bands(rel.RelationName))
            ChildOf = Nothing : _childOfData = Nothing
            ShowChildRows(ActiveRow)
        End Sub

        ''' <summary>Shows the child rows of Row (none for Nothing) in the child grid.</summary>
        Friend Sub ShowChildRows(Row As UltraGridRow)
            If ChildGrid Is Nothing OrElse _childRelation Is Nothing Then Return
            Dim drv = If(Row Is Nothing, Nothing, TryCast(Row.ListObject, DataRowView))
            If drv Is Nothing Then
                ' At binding (before the row is bound): the row of the current position.
                Dim cm = TryCast(BindingContext?(MyBase.DataSource, MyBase.DataMember), CurrencyManager)
                If cm IsNot Nothing AndAlso cm.Position >= 0 AndAlso cm.Position < cm.Count Then drv = TryCast(cm.Current, DataRowView)
                ' Not positioned yet: the first row, which the grid makes current.
                If drv Is Nothing AndAlso BoundView IsNot Nothing AndAlso BoundView.Count > 0 Then drv = BoundView(0)
            End If
            ' While the grid is bound anew, rows of the new list come before BindChild takes its relation.
            If drv IsNot Nothing AndAlso drv.Row.Table IsNot _childRelation.ParentTable Then Return
            ChildOf = Row
            If drv IsNot Nothing AndAlso _childOfData Is drv.Row Then Return
            _childOfData = If(drv Is Nothing, Nothing, drv.Row)
            Dim v As New DataView(_childRelation.ChildTable, ChildFilter(drv), "", DataViewRowState.CurrentRows)
            SelectionInChild = False
            ChildGrid._clearing = True
            Try
                ChildGrid.SetDataBinding(v, "")
                ChildGrid.ClearSelection()
            Finally
                ChildGrid._clearing = False
            End Try
        End Sub

        ''' <summary>The filter of the child table's rows that belong to the parent row (none for Nothing).</summary>
        Private Function ChildFilter(drv As DataRowView) As String
            Return ChildFilter(drv, _childRelation)
        End Function
        ''' <summary>The filter of the rows of relation rel's child table that belong to the parent row.</summary>
        Friend Shared Function ChildFilter(drv As DataRowView, rel As DataRelation) As String
            If drv Is Nothing Then Return "1=0"
            Dim Parts As New List(Of String)
            For i = 0 To rel.ChildColumns.Length - 1
                Dim v = drv.Row(rel.ParentColumns(i))
                Dim c = "[" & rel.ChildColumns(i).ColumnName.Replace("]", "\]") & "]"
                If IsDBNull(v) Then
                    Parts.Add(c & " IS NULL")
                ElseIf TypeOf v Is String OrElse TypeOf v Is Guid Then
                    Parts.Add(c & " = '" & v.ToString.Replace("'", "''") & "'")
                ElseIf TypeOf v Is Date Then
                    Parts.Add(c & " = #" & CDate(v).ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "#")
                Else
                    Parts.Add(c & " = " & Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))
                End If
            Next
            Return String.Join(" AND ", Parts)
        End Function

        ''' <summary>The child grid's selection changed: a selection there replaces this grid's.</summary>
        Friend Sub ChildSelectionChanged()
            If ChildGrid.SelectedRows.Count > 0 Then
                SelectionInChild = True
                _clearing = True
                ClearSelection()
                _clearing = False
            ElseIf Not SelectionInChild Then
                Return
            End If
            ReportSelection()
        End Sub

        ''' <summary>The rows that AfterSelectChange last reported as selected (a new binding makes new rows).</summary>
        Private _reported As DataGridViewRow() = {}
        Private _emptyPending As Boolean
        ''' <summary>
        ''' Raises AfterSelectChange when Selected.Rows holds another set of rows than it last reported.
        ''' The DataGridView empties its selection on the way to the next one (binding, Selected.Rows.Clear,
        ''' a row's activation): an empty selection is reported only if it still stands once the
        ''' messages waiting have run.
        ''' </summary>
        Private Sub ReportSelection()
            If IsDisposed OrElse Disposing Then Return
            Dim Keys = Selected.Rows.Select(Function(r) r.Shown).ToArray
            If Keys.Length = 0 Then
                If _emptyPending OrElse Not IsHandleCreated Then Return
                _emptyPending = True
                BeginInvoke(New MethodInvoker(Sub()
                                                  _emptyPending = False
                                                  If Not IsDisposed AndAlso Selected.Rows.Count = 0 AndAlso _reported.Length > 0 Then RaiseSelectChange({})
                                              End Sub))
            ElseIf Not Keys.SequenceEqual(_reported) Then
                RaiseSelectChange(Keys)
            End If
        End Sub
        Private Sub RaiseSelectChange(Keys As DataGridViewRow())
            _reported = Keys
            ' Every report says the rows changed, even when cells were selected. Infragistics
            ' passes the type of what was selected, such as UltraGridCell for a cell selection.
            RaiseEvent AfterSelectChange(Me, New AfterSelectChangeEventArgs(GetType(UltraGridRow)))
        End Sub

        ''' <summary>Raises InitializeRow again for a row (Refresh with FireInitializeRow).</summary>
        Friend Sub FireInitializeRow(r As UltraGridRow)
            RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(r, True))
        End Sub

        ''' <summary>Shows an unbound column added by code.</summary>
        Friend Sub ShowColumn(col As UltraGridColumn)
            If Not col.Unbound OrElse (col.Shown IsNot Nothing AndAlso col.Shown.DataGridView Is Me) Then Return
            Dim dc As DataGridViewColumn
            If col.DataType Is GetType(Boolean) OrElse col.Style = ColumnStyle.CheckBox Then
                dc = New DataGridViewCheckBoxColumn
            ElseIf col.Style = ColumnStyle.Button OrElse col.Style = ColumnStyle.EditButton Then
                dc = New DataGridViewButtonColumn
            Else
                dc = New DataGridViewTextBoxColumn
            End If
            dc.Name = col.Key
            col.Shown = dc
            Columns.Add(dc)
            col.Apply()
        End Sub

        Friend Sub ApplySortMode()
            Dim mode = If(DisplayLayout.Override.HeaderClickAction = HeaderClickAction.Select, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic)
            For Each c As DataGridViewColumn In Columns
                c.SortMode = mode
            Next
        End Sub

        Friend Sub RaisePropertyChanged(source As Object, propId As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(New PropChangeInfo(source, propId, Nothing)))
        End Sub

        Public Property ActiveRow As UltraGridRow
            Get
                If CurrentCell Is Nothing OrElse CurrentCell.OwningRow Is Nothing OrElse CurrentCell.RowIndex < 0 Then Return Nothing
                Return RowOf(CurrentCell.OwningRow)
            End Get
            Set(value As UltraGridRow)
                If value Is Nothing Then
                    CurrentCell = Nothing
                Else
                    value.Activate()
                End If
            End Set
        End Property
        Public Property ActiveCell As UltraGridCell
            Get
                If CurrentCell Is Nothing OrElse CurrentCell.RowIndex < 0 Then Return Nothing
                Dim col = ColumnOf(CurrentCell.OwningColumn)
                If col Is Nothing Then Return Nothing
                Return RowOf(CurrentCell.OwningRow).Cells(col)
            End Get
            Set(value As UltraGridCell)
                If value Is Nothing Then CurrentCell = Nothing Else value.Activate()
            End Set
        End Property

        Public Function PerformAction(action As UltraGridAction) As Boolean
            Return PerformAction(action, False, False)
        End Function
        Public Function PerformAction(action As UltraGridAction, shift As Boolean, control As Boolean) As Boolean
            Select Case action
                Case UltraGridAction.EnterEditMode : Return BeginEdit(True)
                Case UltraGridAction.ExitEditMode : Return EndEdit()
                Case UltraGridAction.CommitRow : Return EndEdit()
                Case UltraGridAction.AboveCell, UltraGridAction.PrevRow, UltraGridAction.PrevRowByTabSequence : Return MoveRow(-1)
                Case UltraGridAction.BelowCell, UltraGridAction.NextRow, UltraGridAction.NextRowByTabSequence : Return MoveRow(1)
                Case UltraGridAction.FirstRowInBand, UltraGridAction.FirstRowInGrid
                    Dim r = Rows.VisibleRows.FirstOrDefault
                    Return r IsNot Nothing AndAlso r.Activate
                Case UltraGridAction.LastRowInBand, UltraGridAction.LastRowInGrid
                    Dim r = Rows.VisibleRows.LastOrDefault
                    Return r IsNot Nothing AndAlso r.Activate
                Case UltraGridAction.DeleteRows : DeleteSelectedRows() : Return True
                Case UltraGridAction.UndoCell, UltraGridAction.UndoRow : Return CancelEdit()
                Case UltraGridAction.FirstColumn
                    If CurrentCell Is Nothing Then Return False
                    Dim c = MyBase.Columns.GetFirstColumn(DataGridViewElementStates.Visible)
                    If c Is Nothing Then Return False
                    CurrentCell = MyBase.Rows(CurrentCell.RowIndex).Cells(c.Index)
                    Return True
            End Select
            ' Actions with no case above do nothing and return False here. These include NextCell,
            ' PrevCell, ToggleCheckbox, ExpandAll and ActivateCell, which Infragistics carries
            ' out.
            Return False
        End Function
        Private Function MoveRow(delta As Integer) As Boolean
            If CurrentCell Is Nothing Then Return False
            Dim i = CurrentCell.RowIndex + delta
            While i >= 0 AndAlso i < MyBase.Rows.Count AndAlso Not MyBase.Rows(i).Visible
                i += delta
            End While
            If i < 0 OrElse i >= MyBase.Rows.Count Then Return False
            CurrentCell = MyBase.Rows(i).Cells(CurrentCell.ColumnIndex)
            Return True
        End Function

        Public Sub UpdateData()
            EndEdit()
            Dim cm = TryCast(BindingContext?(MyBase.DataSource, MyBase.DataMember), CurrencyManager)
            If cm IsNot Nothing Then cm.EndCurrentEdit()
        End Sub
        Public Sub BeginUpdate()
            ' This suspends only layout, so the grid still repaints between BeginUpdate and
            ' EndUpdate. In Infragistics, BeginUpdate stops painting until EndUpdate.
            SuspendLayout()
        End Sub
        Public Sub EndUpdate()
            ResumeLayout()
            Invalidate()
        End Sub
        Public Sub DeleteSelectedRows()
            DeleteSelectedRows(True)
        End Sub
        Public Sub DeleteSelectedRows(displayPrompt As Boolean)
            DeleteRows(Selected.Rows.ToArray, displayPrompt)
        End Sub
        Friend Function DeleteRows(rows As UltraGridRow(), displayPrompt As Boolean) As Boolean
            If rows.Length = 0 Then Return False
            Dim e As New BeforeRowsDeletedEventArgs(rows, displayPrompt)
            RaiseEvent BeforeRowsDeleted(Me, e)
            If e.Cancel Then Return False
            If e.DisplayPromptMsg AndAlso MessageBox.Show(String.Format("{0} row(s) will be deleted.", rows.Length), Text, MessageBoxButtons.OKCancel) <> DialogResult.OK Then Return False
            For Each r In rows
                Dim drv = TryCast(r.ListObject, DataRowView)
                If drv IsNot Nothing Then drv.Delete() Else MyBase.Rows.Remove(r.Shown)
                _rowMap.Remove(r.Shown)
            Next
            RaiseEvent AfterRowsDeleted(Me, EventArgs.Empty)
            Return True
        End Function

#Region "Events from the DataGridView"
        Protected Overrides Sub OnDataBindingComplete(e As DataGridViewBindingCompleteEventArgs)
            MyBase.OnDataBindingComplete(e)
            If _binding Then Return
            If e.ListChangedType = ComponentModel.ListChangedType.Reset Then
                _rowMap.Clear()
            ElseIf e.ListChangedType = ComponentModel.ListChangedType.ItemAdded Then
                For Each r As DataGridViewRow In MyBase.Rows
                    If Not r.IsNewRow AndAlso Not _rowMap.ContainsKey(r) Then RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(RowOf(r), False))
                Next
            End If
        End Sub
        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If ChildGrid IsNot Nothing AndAlso ActiveRow IsNot Nothing Then ShowChildRows(ActiveRow)
            Dim r = ActiveRow
            If r IsNot _lastActive Then
                _lastActive = r
                If r IsNot Nothing Then RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
            End If
            If CurrentCell IsNot Nothing Then RaiseEvent AfterCellActivate(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnSelectionChanged(e As EventArgs)
            MyBase.OnSelectionChanged(e)
            If _clearing Then Return
            If ParentGrid IsNot Nothing Then ParentGrid.ChildSelectionChanged() : Return
            If ChildGrid IsNot Nothing AndAlso SelectedRows.Count > 0 Then
                SelectionInChild = False
                ChildGrid._clearing = True
                ChildGrid.ClearSelection()
                ChildGrid._clearing = False
            End If
            ReportSelection()
        End Sub
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ' An empty selection that came before the grid had its window is reported now.
            If ParentGrid Is Nothing Then ReportSelection()
        End Sub
        Protected Overrides Sub OnCellDoubleClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            If e.RowIndex < 0 Then Return
            Dim r = RowOf(MyBase.Rows(e.RowIndex))
            RaiseEvent DoubleClickRow(Me, New DoubleClickRowEventArgs(r))
            If e.ColumnIndex >= 0 Then
                Dim col = ColumnOf(Columns(e.ColumnIndex))
                If col IsNot Nothing Then RaiseEvent DoubleClickCell(Me, New DoubleClickCellEventArgs(r.Cells(col)))
            End If
        End Sub
        Protected Overrides Sub OnCellClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellClick(e)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim col = ColumnOf(Columns(e.ColumnIndex))
            If col Is Nothing Then Return
            Dim cell = RowOf(MyBase.Rows(e.RowIndex)).Cells(col)
            RaiseEvent ClickCell(Me, New ClickCellEventArgs(cell))
            If TypeOf Columns(e.ColumnIndex) Is DataGridViewButtonColumn Then RaiseEvent ClickCellButton(Me, New CellEventArgs(cell))
        End Sub
        Protected Overrides Sub OnCellBeginEdit(e As DataGridViewCellCancelEventArgs)
            Dim c As New CancelEventArgs
            RaiseEvent BeforeEnterEditMode(Me, c)
            e.Cancel = c.Cancel
            MyBase.OnCellBeginEdit(e)
            If Not e.Cancel Then RaiseEvent AfterEnterEditMode(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnCellEndEdit(e As DataGridViewCellEventArgs)
            MyBase.OnCellEndEdit(e)
            RaiseEvent AfterExitEditMode(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnCurrentCellDirtyStateChanged(e As EventArgs)
            MyBase.OnCurrentCellDirtyStateChanged(e)
            If IsCurrentCellDirty AndAlso ActiveCell IsNot Nothing Then RaiseEvent CellChange(Me, New CellEventArgs(ActiveCell))
        End Sub
        Protected Overrides Sub OnCellValidating(e As DataGridViewCellValidatingEventArgs)
            MyBase.OnCellValidating(e)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse Not IsCurrentCellDirty Then Return
            Dim col = ColumnOf(Columns(e.ColumnIndex))
            If col Is Nothing Then Return
            Dim c As New CancelEventArgs
            ' This is raised only from cell validation, and only when the current cell is dirty,
            ' so leaving edit mode without a change raises no BeforeExitEditMode here. In
            ' Infragistics, it is raised each time a cell leaves edit mode.
            RaiseEvent BeforeExitEditMode(Me, c)
            If c.Cancel Then e.Cancel = True : Return
            Dim b As New BeforeCellUpdateEventArgs(RowOf(MyBase.Rows(e.RowIndex)).Cells(col), e.FormattedValue)
            RaiseEvent BeforeCellUpdate(Me, b)
            If b.Cancel Then e.Cancel = True
        End Sub
        Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            If _binding OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim col = ColumnOf(Columns(e.ColumnIndex))
            If col Is Nothing Then Return
            Dim r = RowOf(MyBase.Rows(e.RowIndex))
            RaiseEvent AfterCellUpdate(Me, New CellEventArgs(r.Cells(col)))
            If col.ValueList IsNot Nothing Then RaiseEvent AfterCellListCloseUp(Me, New CellEventArgs(r.Cells(col)))
            If UpdateMode = UpdateMode.OnCellChange OrElse UpdateMode = UpdateMode.OnCellChangeOrLostFocus Then r.Update()
            RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(r, True))
        End Sub
        Protected Overrides Sub OnRowValidated(e As DataGridViewCellEventArgs)
            MyBase.OnRowValidated(e)
            If e.RowIndex >= 0 AndAlso e.RowIndex < MyBase.Rows.Count Then RaiseEvent AfterRowUpdate(Me, New RowEventArgs(RowOf(MyBase.Rows(e.RowIndex))))
        End Sub
        Protected Overrides Sub OnUserDeletingRow(e As DataGridViewRowCancelEventArgs)
            MyBase.OnUserDeletingRow(e)
            Dim b As New BeforeRowsDeletedEventArgs({RowOf(e.Row)}, False)
            RaiseEvent BeforeRowsDeleted(Me, b)
            e.Cancel = b.Cancel
        End Sub
        Protected Overrides Sub OnSorted(e As EventArgs)
            MyBase.OnSorted(e)
            RaiseEvent AfterSortChange(Me, e)
        End Sub
        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            ' This always passes False, so a data error with no handler shows no message here. In
            ' Infragistics, an unhandled data error shows a message box to the user.
            MyBase.OnDataError(False, e)
        End Sub
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            DisplayLayout.UIElement.LastElementEntered = DisplayLayout.UIElement.ElementFromPoint(e.Location)
        End Sub
#End Region
        ''' <summary>Raised for each printed page; the grid here does not print, so it is not raised.</summary>
        Public Event InitializeLogicalPrintPage As EventHandler(Of CancelableLogicalPrintPageEventArgs)
    End Class

    ''' <summary>
    ''' Drop-down with a grid list: a ComboBox whose list layout (DisplayLayout) is that of an
    ''' UltraGrid kept behind it.
    ''' </summary>
    Public Class UltraCombo
        Inherits ComboBox
        Implements ISupportInitialize
        Private ReadOnly _list As New UltraGrid
        ''' <summary>
        ''' This grid is never bound to the combo's items, so columns and settings changed through
        ''' DisplayLayout do not change the drop-down list, which shows the ComboBox's own items. In
        ''' Infragistics, the drop-down list is that grid.
        ''' </summary>
        Public ReadOnly Property DisplayLayout As UltraGridLayout
            Get
                Return _list.DisplayLayout
            End Get
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        ''' <summary>The selected row's ValueMember value, Nothing with no row selected; a value that no row holds (or a null) selects none.</summary>
        Public Property Value As Object
            Get
                Return If(SelectedIndex < 0, Nothing, SelectedValue)
            End Get
            Set(value As Object)
                If value Is Nothing OrElse IsDBNull(value) Then SelectedIndex = -1 Else SelectedValue = value
            End Set
        End Property
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _list.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
