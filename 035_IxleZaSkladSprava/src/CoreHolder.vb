' Holds one CoreOld instance shared by the whole program.
Imports Core

Public Module CoreHolder

    ''' <summary>
    ''' Any caller may reassign this field, replacing the shared instance.
    ''' </summary>
    Public CoreInstance As New CoreOld
End Module
