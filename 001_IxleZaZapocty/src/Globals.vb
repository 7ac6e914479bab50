''' <summary>
''' Exposes one shared Core.CoreOld instance as CoreInstance to the whole project.
''' </summary>
Public Module Globals

    Public CoreInstance As New Core.CoreOld

End Module
