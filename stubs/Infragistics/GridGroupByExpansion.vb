' Stand-in for the Infragistics grid's group-by row expansion style (053 frmAutomateOrders sets it);
' the grid's group rows here expand by their indicator and by double click whatever it holds.
Namespace Infragistics.Win.UltraWinGrid
    Public Enum GroupByRowExpansionStyle
        [Default] = 0
        DoubleClick = 1
        ExpansionIndicator = 2
        ExpansionIndicatorAndDoubleClick = 3
        Disabled = 4
    End Enum
End Namespace
