Namespace NETCore.UserInterface
''' <summary>Seznam, ktery se nacita s ovladacim panelem nebo bez nej (a jeho tlacitky okna).</summary>
Public Interface IListFormWithControlPanel
    Sub LoadForm(ByVal ViewControlPanel As Boolean, ByVal ViewControlPanelFormButtons As Boolean)
    Sub SetButtonLayout()
End Interface
End Namespace
