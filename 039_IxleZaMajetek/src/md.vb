''' <summary>
''' Holds one shared Core.CoreOld instance, reachable project-wide as df.
''' </summary>
Public Module md

    Public df As New Core.CoreOld

End Module
