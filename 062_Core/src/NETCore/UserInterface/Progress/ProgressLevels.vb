Namespace NETCore.UserInterface.Progress
''' <summary>
''' Progress.ProgressLevel: tataz uroven prubehu jako NETCore.UserInterface.ProgressLevel (stejne hodnoty).
''' V modulu, aby ProgressLevel bez kvalifikace zustal ten z NETCore.UserInterface.
''' </summary>
Public Module ProgressLevels
    Public Enum ProgressLevel
        [End] = NETCore.UserInterface.ProgressLevel.End
        Main = NETCore.UserInterface.ProgressLevel.Main
        MainBar = NETCore.UserInterface.ProgressLevel.MainBar
        SingleBar = NETCore.UserInterface.ProgressLevel.SingleBar
        [Sub] = NETCore.UserInterface.ProgressLevel.Sub
    End Enum
End Module
End Namespace
