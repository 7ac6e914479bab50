' Stand-in for Infragistics: a style enum the dashboard's designers set (Infragistics.Win.Misc
' SplitButtonDisplayStyle).
Namespace Infragistics.Win.Misc
    Public Enum SplitButtonDisplayStyle
        [Default] = 0 : DropDownButtonOnly : SplitButton : Normal : DropDownOnly
    End Enum
End Namespace
