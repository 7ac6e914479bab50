''' <summary>
''' Implicit values 0, 1, 2; reordering members changes their numbers.
''' </summary>
Public Enum ButtonSelectionStates
    _base
    selecting
    selected
End Enum
