''' <summary>
''' Exposes one shared Core.CoreOld instance reachable throughout the program.
''' </summary>
Public Module AppGlobals

    Public CoreService As New Core.CoreOld

End Module
