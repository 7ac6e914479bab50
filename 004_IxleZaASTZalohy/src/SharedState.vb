''' <summary>
''' Holds a single Core.CoreOld instance in a public field that any code can read or replace.
''' </summary>
Public Module SharedState
    Public CoreInstance As New Core.CoreOld
End Module
