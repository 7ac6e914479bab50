' Stand-in for enumerations of the Infragistics tree (UltraWinTree) and grid column headers (UltraWinGrid)
' that 023's designers set; the values are accepted and kept.
Namespace Infragistics.Win.UltraWinTree
    Public Enum NodeConnectorStyle
        [Default] = 0
        None = 1
        Dotted = 2
        Dashed = 3
        Solid = 4
        Inset = 5
    End Enum
    Public Enum SortType
        [Default] = 0
        None = 1
        Ascending = 2
        Descending = 3
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinGrid
    Public Enum HeaderCheckBoxVisibility
        [Default] = 0
        Never = 1
        Always = 2
        WhenUsingCheckEditor = 3
    End Enum
    Public Enum HeaderCheckBoxSynchronization
        [Default] = 0
        None = 1
        Band = 2
        RowsCollection = 3
    End Enum
End Namespace
