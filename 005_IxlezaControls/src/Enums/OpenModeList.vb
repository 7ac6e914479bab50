Namespace Enums
    ''' <summary>
    ''' Starts at 1, so a zero default value matches neither mode.
    ''' </summary>
    Public Enum OpenModeList
        _New = 1
        _Edit = 2
        ' Names that the parts use for the same modes.
        [New] = _New
        Insert_New_Row = _New
        Update = _Edit
        AddNew = _New
        EDIT = _Edit
    End Enum
End Namespace
