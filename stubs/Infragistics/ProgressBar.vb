' Stand-in for Infragistics (UltraWinProgressBar): the bar styles that designers set on UltraProgressBar.
Namespace Infragistics.Win.UltraWinProgressBar
    Public Enum ProgressBarStyle
        [Default] = 0
        Segmented = 1
        SegmentedPartial = 2
        Continuous = 3
    End Enum
End Namespace
