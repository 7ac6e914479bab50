' Stand-in for the Infragistics.Win.UltraWinListView icon view settings that 020's favourites set
' (lines of text under an icon and where the text stands). Written from its callers.
Namespace Infragistics.Win.UltraWinListView
    Public Enum TextAreaAlignment
        [Default] = 0 : Below : Right
    End Enum
    Partial Public Class ViewSettingsDetails
        Public Property MaxLines As Integer
        Public Property TextAreaAlignment As TextAreaAlignment
    End Class
End Namespace
