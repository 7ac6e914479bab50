''' <summary>
''' Holds the shared colour scheme as fixed RGB values: a base style colour, a custom accent, tab
''' greys for normal, hover and split-line, and the active-tab colour, which returns
''' StyleColorCustom. Each property builds its Color on every read, so a change here reaches every
''' control that reads it.
''' </summary>
Public Class IMDITab
    Public Shared ReadOnly Property StyleColorBase As Color
        Get
            Return Color.FromArgb(46, 63, 71)
        End Get
    End Property
    Public Shared ReadOnly Property StyleColorCustom As Color
        Get
            Return Color.FromArgb(227, 65, 32)
        End Get
    End Property
    Public Shared ReadOnly Property TabColorBase As Color
        Get
            Return Color.FromArgb(203, 203, 203)
        End Get
    End Property
    Public Shared ReadOnly Property TabColorHover As Color
        Get
            Return Color.FromArgb(179, 179, 179)
        End Get
    End Property
    Public Shared ReadOnly Property TabColorSplitLine As Color
        Get
            Return Color.FromArgb(179, 179, 179)
        End Get
    End Property
    Public Shared ReadOnly Property TabColorActive As Color
        Get
            Return IMDITab.StyleColorCustom
        End Get
    End Property
End Class
