''' <summary>
''' Exposes one shared Core.CoreOld instance, df, alongside the empty class PCL.
''' </summary>
Module md
    Public df As New Core.CoreOld

End Module
Public Class PCL

    ''' <summary>
    ''' Takes no arguments and runs no initialization.
    ''' </summary>
    Public Sub New()

    End Sub

End Class
