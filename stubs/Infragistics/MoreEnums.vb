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
