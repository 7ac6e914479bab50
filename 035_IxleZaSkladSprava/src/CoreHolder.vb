Imports Core

Public Module CoreHolder

    ''' <summary>
    ''' Created once, on first use of this module, and shared program-wide.
    ''' </summary>
    Public Core As New CoreOld
End Module
