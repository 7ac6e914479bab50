''' <summary>
''' Exposes one shared Core.CoreOld instance that every caller in the program uses.
''' </summary>
Public Module CoreGlobals
    Public CoreInstance As New Core.CoreOld
End Module
