' Stand-in for Infragistics' tab scroll-button choice (the tab control's ScrollButtons), as 036's
' customer offer card sets it.
Namespace Infragistics.Win.UltraWinTabs
    Public Enum TabScrollButtons
        [Default] = 0
        None
        Always
        [Auto]
    End Enum
End Namespace
