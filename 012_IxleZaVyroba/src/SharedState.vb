' Holds a single Core.CoreOld instance that the whole program shares through this module.
Imports Ixleza.Controls
Public Module SharedState
    Public CoreInstance As New Core.CoreOld()

End Module
