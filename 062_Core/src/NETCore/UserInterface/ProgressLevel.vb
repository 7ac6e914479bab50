Namespace NETCore.UserInterface
''' <summary>
''' Uroven prubehu v hlavnim okne.
''' </summary>
Public Enum ProgressLevel
    [End] = 0
    Main = 1
    MainBar = 2
    SingleBar = 3
    [Sub] = 4
End Enum
End Namespace
