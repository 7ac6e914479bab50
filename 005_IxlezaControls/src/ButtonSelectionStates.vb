''' <summary>
''' Implicit values 0, 1, 2; reordering members changes their numbers.
''' </summary>
Public Enum ButtonSelectionStates
    _base
    selecting
    selected
    ' Jmena z hlavniho okna 020 (MainFormV9): tlacitko nevybrane, vybrane, okno otevrene.
    NotSelected = _base
    Normal = _base
    FormIsOpen = selecting
End Enum
