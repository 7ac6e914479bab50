' Stand-in for further Infragistics enums that the parts' designer files set (members as the
' files name them).

Namespace Infragistics.Win
    Public Enum AutoCompleteMode
        [Default] = 0
        Append
        Suggest
        SuggestAppend
    End Enum
    Public Enum ImageBackgroundOrigin
        [Default] = 0
        Margin
    End Enum
    Public Enum ToolTipImage
        [Default] = 0 : None : Info : Warning : [Error] : Custom
    End Enum
    Public Enum ToolTipTextStyle
        [Default] = 0 : Raw : Formatted
    End Enum
    Public Enum ToolTipDisplayStyle
        [Default] = 0 : Standard : BalloonTip : Office2007 : Office : WindowsVista
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinGrid
    Public Enum AllowAddNew
        [Default] = 0
        No
    End Enum
    Public Enum AllowColMoving
        [Default] = 0
        NotAllowed
    End Enum
    Public Enum AllowColSwapping
        [Default] = 0
        NotAllowed
    End Enum
    Public Enum AllowGroupMoving
        [Default] = 0
        NotAllowed
    End Enum
    Public Enum AllowGroupSwapping
        [Default] = 0
        NotAllowed
    End Enum
    Public Enum AllowRowSummaries
        [Default] = 0
        [False]
        [True]
    End Enum
    Public Enum CellDisplayStyle
        [Default] = 0
        EditorWithText
        FormattedText
        FullEditorDisplay
        PlainText
    End Enum
    Public Enum FilterClearButtonLocation
        [Default] = 0
        RowAndCell
    End Enum
    Public Enum FilterComparisonStyle
        [Default] = 0
        AllowMultipleOperators
        AllowWildcards
        [Auto]
        CaseInsensitive
        CaseSensitive
        CaseSensitiveString
        CaseSensitiveStringMatch
        Contains
        Infragistics
        MatchField
        MultiColumn
        [Or]
        Smart
        Standard
        [Text]
        UltraWinGrid
        Value
    End Enum
    Public Enum FilterComparisonType
        [Default] = 0
        CaseInsensitive
        CaseSensitive
    End Enum
    Public Enum FilterEvaluationTrigger
        [Default] = 0
        OnCellValueChange
    End Enum
    Public Enum FilterOperatorDefaultValue
        [Default] = 0
        Contains
    End Enum
    Public Enum FixedHeaderIndicator
        [Default] = 0
        Button
        Image
        None
        FixedRight
    End Enum
    Public Enum GroupByRowInitialExpansionState
        [Default] = 0
        Collapsed
        Expanded
    End Enum
    Public Enum GroupBySummaryDisplayStyle
        [Default] = 0
        Description
        SummaryCell
        SummaryCells
        SummaryInGroupByRow
    End Enum
    Public Enum HeaderPlacement
        [Default] = 0
        FixedOnTop
    End Enum
    Public Enum RowFilterAction
        [Default] = 0
        AppearancesOnly
        HideFilteredOutRows
    End Enum
    Public Enum RowFilterMode
        [Default] = 0
        AllRowsInBand
        SiblingRowsOnly
    End Enum
    Public Enum RowLayoutStyle
        [Default] = 0
        ColumnLayout
        GroupLayout
    End Enum
    Public Enum RowSizingArea
        [Default] = 0
        EntireRow
    End Enum
    Public Enum Scrollbars
        [Default] = 0
        Automatic
        Both
        Vertical
    End Enum
    Public Enum SelectType
        [Default] = 0
        Extended
        ExtendedAutoDrag
        None
        [Single]
        SingleAutoDrag
    End Enum
    Public Enum SpecialRowSeparator
        [Default] = 0
        FixedRows
        None
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinToolbars
    Public Enum FormDisplayStyle
        [Default] = 0
        Office2003
        OnWin2000AndWinXP
        RoundedFixed
        RoundedFloating
        RoundedFormToolWindow
        RoundedSizable
        RoundedSize2
        RoundedSquare
        RoundedTopLeft
        Standard
        StandardFormatting
        StandardMDI
        StandardMDIChildAppearance
        StandardMenusDocked
        StandardOptionsDialog
        StandardSkin
        StandardSkinned
        StandardSoftware
        StandardSquare
        StandardTool
        WindowsXP
        WindowsXPToolbar
    End Enum
    Public Enum PopupStyle
        [Default] = 0
        Menu
        Office2007
    End Enum
End Namespace

Namespace Infragistics.Win
    Public Enum ButtonAlignment
        [Default] = 0
        Left
        Right
    End Enum
    Public Enum AutoSuggestFilterMode
        [Default] = 0
        Contains
    End Enum
    Public Enum DropDownListAlignment
        [Default] = 0
        Right
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinMaskedEdit
    Public Enum MaskedEditTabNavigation
        NextControl = 0
        Field
        NextSection
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinTabControl
    Public Enum NavigationStyle
        [Default] = 0
        SelectOnHoverEnhanced
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinTabs
    Public Enum TabCloseButtonAlignment
        [Default] = 0
        TabLeft
    End Enum
    Public Enum TextOrientation
        [Default] = 0
        Horizontal
        HorizontalLeftAlign
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinTree
    Public Enum HideExpansionIndicators
        [Default] = 0
        Always
        [Auto]
        Check
        [False]
        Leaves
        Never
        ReserveSpaceForIndicators
        [True]
    End Enum
    Public Enum ScrollBounds
        [Default] = 0
        ScrollToFill
        ScrollToLastItem
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinExplorerBar
    Public Enum AnimationSpeed
        [Default] = 0
        Fast
        VeryHigh
    End Enum
    Public Enum AutoScrollStyle
        [Default] = 0
        None
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinDock
    Public Enum DockAreaLayoutStyle
        [Default] = 0
        FillContainer
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinGrid
    Public Enum ScrollBounds
        [Default] = 0
        ScrollToFill
        ScrollToLastItem
    End Enum
    Public Enum ScrollStyle
        [Default] = 0
        Immediate
    End Enum
    Public Enum ViewStyle
        [Default] = 0
        SingleBand
        MultiBand
    End Enum
    Public Enum ViewStyleBand
        [Default] = 0
        Horizontal
        OutlookGroupBy
        Vertical
        Standard = Vertical
    End Enum
    Public Enum SummaryPosition
        [Default] = 0
        Center
        Right
        RightBottom
        UseSummaryPositionColumn
    End Enum
    <Flags> Public Enum SummaryDisplayAreas
        None = 0
        BottomFixed = 1
        GroupByRowsFooter = 2
        HideDataRowFooters = 4
        InGroupByRows = 8
        RootRowsFootersOnly = 16
    End Enum
End Namespace
