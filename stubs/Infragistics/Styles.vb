' Stand-in for Infragistics: style enums the dashboard's designers set (Infragistics.Win BackHatchStyle,
' Infragistics.Win.Misc SplitButtonDisplayStyle).
Namespace Infragistics.Win
    Public Enum BackHatchStyle
        [Default] = 0 : None
    End Enum
End Namespace

Namespace Infragistics.Win.Misc
    Public Enum SplitButtonDisplayStyle
        [Default] = 0 : DropDownButtonOnly : SplitButton
    End Enum
End Namespace
