Namespace Enums
    ''' <summary>
    ''' Starts at 1, so a zero default value matches neither mode.
    ''' </summary>
    Public Enum OpenModeList
        _New = 1
        _Edit = 2
    End Enum
End Namespace
