''' <summary>
''' Exposes one shared Core.CoreOld instance, created with New, to the whole application.
''' </summary>
Public Module AppGlobals
    Public CoreInstance As New Core.CoreOld

    End Module
