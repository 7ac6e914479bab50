' Stand-in for enumerations of the Infragistics grid column headers (UltraWinGrid) that 023's
' designers set; the values are accepted and kept.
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
